' Produces one printed receipt. After checking the payer name and a positive amount, Rotina_Gerar
' takes the current company's next receipt number, advances the stored counter and rewrites the
' recibo table with that single receipt. It then opens the report form. The company comes from
' frm_menu.TXT_ID_EMPRESA, and TB, sql and Conexao are shared objects reassigned here.
Option Strict Off
Option Explicit On

Imports ADODB

Public Class frm_cad_recibo

    Private Sub frm_cad_recibo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_recibo_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_recibo_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The default "0,00" fails the positive-amount check, so an amount must be typed before a
        ' receipt is made.
        txt_nome.Text = "" : txt_valor.Text = "0,00" : txt_referente.Text = "" : dt_data.Value = Now
        txt_cidade.Text = vCidade_Empresa
    End Sub

    ''' <summary>
    ''' Same positional binding as in the other forms: one adVarChar parameter per value, in order,
    ''' with a size of at least 1 so empty boxes still bind.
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

    ''' <summary>
    ''' The receipt takes its number from empresa.prox_recibo. The recibo table holds only the
    ''' receipt being printed: frm_rel_recibo shows the report with no selection.
    ''' </summary>
    Private Sub Rotina_Gerar()
        If txt_nome.Text = "" Then
            MsgBox("Informe de quem foi recebido.", MsgBoxStyle.Critical, "Erro.")
            txt_nome.Focus()
            Exit Sub
        End If
        ' OrElse keeps CDbl from running on text that IsNumeric rejected.
        If Not IsNumeric(txt_valor.Text) OrElse CDbl(txt_valor.Text) <= 0 Then
            MsgBox("Informe o valor recebido.", MsgBoxStyle.Critical, "Erro.")
            txt_valor.Focus()
            Exit Sub
        End If
        Dim id_recibo As String = ""
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from empresa where id_empresa = ?", frm_menu.TXT_ID_EMPRESA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The "" & prefix turns the counter field into text before it is tested for emptiness.
        If TB.RecordCount > 0 Then id_recibo = "" & TB.Fields("prox_recibo").Value
        TB.Close()
        ' A company with no row, or with an empty counter, starts at 1.
        If id_recibo = "" Then id_recibo = "1"
        ' The counter is advanced before the insert: a stored "7" becomes "8" and this receipt is
        ' numbered "000000007".
        Criar_Comando("update empresa set prox_recibo = ? where id_empresa = ?", CStr(CInt(id_recibo) + 1), frm_menu.TXT_ID_EMPRESA.Text).Execute()
        Dim extenso As New TalroLio.Alsalia_Funcao
        Conexao.Execute("delete from recibo")
        sql = "insert into recibo(id_recibo,nome,valor,valor_extenso,referente,cidade,data_recibo,id_empresa) values (?, ?, ?, ?, ?, ?, ?, ?)"
        ' The amount is sent with a dot decimal, so 150.75 shown as "150,75" becomes "150.75"; the
        ' date goes as year-month-day text.
        Criar_Comando(sql, id_recibo.PadLeft(9, "0"), txt_nome.Text, Replace(CDbl(txt_valor.Text), ",", "."), extenso.ValorExtenso(CDbl(txt_valor.Text)), txt_referente.Text, txt_cidade.Text, Format(dt_data.Value, "yyyy-MM-dd"), frm_menu.TXT_ID_EMPRESA.Text).Execute()
        frm_rel_recibo.Show()
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_gerar.Click
        Call Rotina_Gerar()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
