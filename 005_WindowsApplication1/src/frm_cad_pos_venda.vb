' Records a post-sale satisfaction survey for one sale. A sale number is typed or set by
' frm_pesq_pos_fazer, padded, and used to load the client name and any survey already stored.
' Respostas supplies the answer controls for loading, clearing and saving. Rotina_Salvar either
' takes a new survey number from the company's counter and inserts, or updates the existing row,
' and then flags the sale. Every query is built by Criar_Comando and read through the shared TB
' recordset.
Option Strict Off
Option Explicit On

Imports ADODB

Public Class frm_cad_pos_venda

    ''' <summary>
    ''' The answer boxes carry the names of their pos_venda columns.
    ''' </summary>
    Private Function Respostas() As Control()
        ' Listing a control here is enough for it to be loaded, cleared and saved. A name with no
        ' matching column makes both loading and saving fail.
        Return New Control() {cmb_como_foi_atendimento, txt_como_foi_atendimento, cmb_qual_foi_satisfacao_projeto, txt_qual_foi_satisfacao_projeto,
            cmb_montagem_acordo_projeto, txt_montagem_acordo_projeto, cmb_cumprimento_prazo_entrega, txt_cumprimento_prazo_entrega,
            cmb_comportamento_entregador, txt_comportamento_entregador, cmb_comportamento_montador, txt_comportamento_montador,
            cmb_deixaram_ambiente_organizado, txt_deixaram_ambiente_organizado, cmb_ficou_pendencia, txt_ficou_pendencia,
            cmb_ficou_satisfeito, txt_ficou_satisfeito, cmb_intencao_nova_compra, txt_intencao_nova_compra}
    End Function

    Private Sub frm_cad_pos_venda_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F4 Then
            frm_pesq_pos_fazer.MdiParent = frm_menu
            frm_pesq_pos_fazer.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_pos_venda_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is swallowed and replaced by a Tab, so Return moves focus to the next control.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_pos_venda_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        For Each c As Control In Respostas()
            If TypeOf c Is ComboBox Then
                ' The four quality questions get a four-level scale and every other combo gets
                ' yes/no. Items are added only once, on Load, because limpar_form clears only the
                ' Text.
                If c.Name = "cmb_como_foi_atendimento" Or c.Name = "cmb_qual_foi_satisfacao_projeto" Or c.Name = "cmb_comportamento_entregador" Or c.Name = "cmb_comportamento_montador" Then
                    CType(c, ComboBox).Items.AddRange(New Object() {"Ótimo", "Bom", "Regular", "Ruim"})
                Else
                    CType(c, ComboBox).Items.AddRange(New Object() {"Sim", "Nao"})
                End If
            End If
        Next
        Call limpar_form()
    End Sub

    Private Sub limpar_form()
        txt_id_venda.Text = "" : txt_id_pos.Text = "" : lbl_cliente.Text = "" : dt_data_pos.Value = Now
        For Each c As Control In Respostas()
            c.Text = ""
        Next
    End Sub

    ''' <summary>
    ''' Parameters are unnamed and bound by position, in the order of valores. Every value goes in
    ''' as varchar, dates and numbers included. The size is at least 1 so an empty answer can still
    ''' be bound.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(valor), 1), valor))
        Next
        Return cmd
    End Function

    Private Sub txt_id_venda_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt_id_venda.LostFocus
        If txt_id_venda.Text <> "" Then
            ' A sale typed as 123 is looked up as 000000123. Text already 9 or more characters
            ' long is left unchanged.
            txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0")
            Call atualizar_dados_cliente_pos_venda()
        End If
    End Sub

    ''' <summary>
    ''' Loads the client of the sale in txt_id_venda and any survey already held for it; called
    ''' by frm_pesq_pos_fazer after it sets the sale number.
    ''' </summary>
    Public Sub atualizar_dados_cliente_pos_venda()
        ' Cleared first so that a sale with no survey leaves Rotina_Salvar in insert mode.
        txt_id_pos.Text = ""
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from venda_a where id_venda = ?", txt_id_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' RecordCount is reliable here only because the cursor location was set to adUseClient
        ' just before opening.
        If TB.RecordCount > 0 Then
            lbl_cliente.Text = TB.Fields("razao_social").Value
        Else
            ' An empty client label blocks Rotina_Salvar until a valid sale is entered.
            lbl_cliente.Text = ""
            MsgBox("Venda não encontrada.", MsgBoxStyle.Information, "Informação.")
        End If
        TB.Close()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from pos_venda where id_venda = ?", txt_id_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            ' Filling txt_id_pos turns the next save into an update of this survey. Joining with
            ' "" turns a null answer into empty text.
            txt_id_pos.Text = TB.Fields("id_pos").Value
            dt_data_pos.Value = TB.Fields("data_pos").Value
            For Each c As Control In Respostas()
                c.Text = "" & TB.Fields(c.Name).Value
            Next
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' A new survey takes its number from empresa.prox_pos_venda; the sale is then marked as
    ''' surveyed, which takes it off frm_pesq_pos_fazer's list.
    ''' </summary>
    Private Sub Rotina_Salvar()
        If lbl_cliente.Text = "" Then
            MsgBox("Informe a venda.", MsgBoxStyle.Critical, "Erro.")
            txt_id_venda.Focus()
            Exit Sub
        End If
        Dim colunas As String = "", valores As New List(Of String)
        For Each c As Control In Respostas()
            ' Columns and values are built in the same loop, so the nth placeholder receives the
            ' nth control's text. For example, the first pair is "cmb_como_foi_atendimento = ?, "
            ' with that combo's Text. The trailing comma is closed by data_pos in both statements.
            colunas &= c.Name & " = ?, "
            valores.Add(c.Text)
        Next
        ' These five values follow the answers in placeholder order: data_pos, razao_social,
        ' id_empresa, razao_social_empresa, id_venda.
        valores.AddRange(New String() {Format(dt_data_pos.Value, "yyyy-MM-dd"), lbl_cliente.Text, frm_menu.TXT_ID_EMPRESA.Text, frm_menu.CMB_RAZAO_EMPRESA.Text, txt_id_venda.Text})
        If txt_id_pos.Text = "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from empresa where id_empresa = ?", frm_menu.TXT_ID_EMPRESA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' The counter stays empty when the company row is missing or its value is null.
            If TB.RecordCount > 0 Then txt_id_pos.Text = "" & TB.Fields("prox_pos_venda").Value
            TB.Close()
            If txt_id_pos.Text = "" Then txt_id_pos.Text = "1"
            ' If the counter reads 7, it is stored back as 8 and this survey becomes 000000007.
            ' CInt raises an error if the counter text is not numeric.
            Criar_Comando("update empresa set prox_pos_venda = ? where id_empresa = ?", CStr(CInt(txt_id_pos.Text) + 1), frm_menu.TXT_ID_EMPRESA.Text).Execute()
            txt_id_pos.Text = txt_id_pos.Text.PadLeft(9, "0")
            ' id_pos is the last placeholder in both branches, so it is appended once for either
            ' statement.
            sql = "insert into pos_venda set " & colunas & "data_pos = ?, razao_social = ?, id_empresa = ?, razao_social_empresa = ?, id_venda = ?, id_pos = ?"
        Else
            sql = "update pos_venda set " & colunas & "data_pos = ?, razao_social = ?, id_empresa = ?, razao_social_empresa = ?, id_venda = ? where id_pos = ?"
        End If
        valores.Add(txt_id_pos.Text)
        Criar_Comando(sql, valores.ToArray()).Execute()
        ' The sale is flagged on every successful save, whether the survey was inserted or
        ' updated.
        Criar_Comando("update venda_a set pos_venda = 'Sim' where id_venda = ?", txt_id_venda.Text).Execute()
        Call limpar_form()
        txt_id_venda.Focus()
    End Sub

    Private Sub Rotina_Limpar()
        Call limpar_form()
        txt_id_venda.Focus()
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_salvar.Click
        Call Rotina_Salvar()
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_pesquisar.Click
        frm_pesq_pos_fazer.MdiParent = frm_menu
        frm_pesq_pos_fazer.Show()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
