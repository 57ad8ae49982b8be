Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.Net.Mail
Imports System.Data.OleDb


Partial Public Class frm_cad_empresa
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents cmb_uteis_corridos As System.Windows.Forms.ComboBox
    Friend WithEvents txt_somar_dias_entrega As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents grp_sms As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_venda_cliente_sms As System.Windows.Forms.ComboBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents cmb_venda_sms As System.Windows.Forms.ComboBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents txt_quantidade_sms As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents cmb_usar_sms As System.Windows.Forms.ComboBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents txt_destino_2_sms As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents txt_destino_1_sms As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents txt_identificacao_origem_sms As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents bt_enviar_quantidade_sms As System.Windows.Forms.Button
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents cmb_entrega_mercadoria_sms As System.Windows.Forms.ComboBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents cmb_termino_montagem_sms As System.Windows.Forms.ComboBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents cmb_inicio_montagem_sms As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents txt_programacao_montagem As System.Windows.Forms.TextBox
    Friend WithEvents txt_programacao_entrega As System.Windows.Forms.TextBox
    Friend WithEvents txt_chegada_mercadoria As System.Windows.Forms.TextBox
    Friend WithEvents txt_implantacao_pedido As System.Windows.Forms.TextBox
    Friend WithEvents txt_revisao_projeto As System.Windows.Forms.TextBox
    Friend WithEvents txt_liberacao_financeira As System.Windows.Forms.TextBox
    Friend WithEvents txt_conferencia_medida As System.Windows.Forms.TextBox
    Friend WithEvents cmb_autonumeracao_oc As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents txt_percentual_vale_funcionario As System.Windows.Forms.TextBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents cmb_modelo_montagem As System.Windows.Forms.ComboBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_imprimir_no_pdv As System.Windows.Forms.ComboBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents cmb_porta As System.Windows.Forms.ComboBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmb_na_vez As System.Windows.Forms.ComboBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents txt_contrato As System.Windows.Forms.TextBox
    Friend WithEvents txt_empresa As System.Windows.Forms.TextBox

    Private Sub frm_cad_empresa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' F2 saves but leaves the form open. Only Escape closes it.
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub frm_cad_empresa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' Marking Enter handled stops the default key handling, such as the beep, and the TAB
            ' below moves to the next control in tab order.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_empresa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call limpar_form()
        Call Carregar_Estado()
        Call Carregar_Pais()
        Call Carregar_Bandeira()

    End Sub

    Private Sub Pesquisar_Empresa()
        TB = New ADODB.Recordset
        ' A client-side cursor is needed for RecordCount to return the real row count. A
        ' server-side cursor can report -1, and the check below would then never load a match.
        ' With a client cursor, ADO opens a static cursor even though adOpenDynamic is requested.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from empresa where id_empresa = ?"
        ' The company code is sent as a 255-character varchar parameter, so the typed text is
        ' never spliced into the SQL string.
        cmd.Parameters.Append(cmd.CreateParameter("id_empresa", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txt_empresa.Text))
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' When nothing matches, the form keeps its current contents and focus stays where it was.
        If TB.RecordCount > 0 Then
            ' Only the first matching row is shown if the code is not unique.
            TB.MoveFirst()
            Call atualizar_form()
            txt_razao_social.Focus()
        End If
        ' TB is closed as soon as the form is filled, so atualizar_form must copy every field it
        ' needs before returning. Later code that uses TB has to open it again.
        TB.Close()
    End Sub
End Class
