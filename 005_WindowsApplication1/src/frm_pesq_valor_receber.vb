' Lists unpaid receivable titles due within a date range for the menu's current company, and shows
' the sum of their values. The search runs from the search button or F4. Enter acts as Tab while
' the user moves through the filter fields.
Option Strict Off
Option Explicit On

Imports ADODB

Public Class frm_pesq_valor_receber

    Private Sub frm_pesq_valor_receber_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F4 Then
            Call Rotina_Pesquisa()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_valor_receber_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is turned into Tab, so pressing it moves focus forward instead of submitting
        ' anything.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Lists the open receivable titles (status other than 'Pago') falling due in the period for
    ''' the menu's company, with the total to receive.
    ''' </summary>
    Private Sub Rotina_Pesquisa()
        Dim cmd As New ADODB.Command
        Dim total As Double = 0
        cmd.ActiveConnection = Conexao
        ' Only 'Pago' is excluded, so every other status counts as open. Both ends of the due-date
        ' range are inclusive.
        cmd.CommandText = "Select * from ct_rec where status <> 'Pago' and data_vencimento >= ? and data_vencimento <= ? and id_empresa = ? order by data_vencimento, razao_social"
        ' The values follow the placeholder order: start date, end date, company. The dates are
        ' formatted as year-month-day text for the comparison.
        For Each valor As String In New String() {Format(dt_data_inicial.Value, "yyyy-MM-dd"), Format(dt_data_final.Value, "yyyy-MM-dd"), frm_menu.TXT_ID_EMPRESA.Text}
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(valor), 1), valor))
        Next
        ' Clearing the grid first keeps results from an earlier search from mixing with the new
        ' ones.
        dbg_titulos.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not TB.EOF
            dbg_titulos.Rows.Add(Format(TB.Fields("data_vencimento").Value, "dd/MM/yyyy"), TB.Fields("id_titulo").Value, TB.Fields("id_parcela").Value, TB.Fields("id_cliente").Value, TB.Fields("razao_social").Value, Format(TB.Fields("valor_total").Value, "##,##0.00"))
            ' The total adds the raw field value, not the formatted cell text. For example, 100.5
            ' and 49.5 give 150, shown as "150.00".
            total += TB.Fields("valor_total").Value
            TB.MoveNext()
        Loop
        TB.Close()
        ' With no matching titles the loop never runs, and the label shows "0.00".
        lbl_total.Text = Format(total, "##,##0.00")
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_pesquisar.Click
        Call Rotina_Pesquisa()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
