''' <summary>
''' Totals sales over the range chosen in the two date pickers, adding rows whose id_cp is "000000"
''' into the cash-sale label and all other rows into the credit-sale label. Rotina_Gerar reads the
''' rows and fills the labels, and Rotina_Limpar blanks them on load, on the clear button or on F5.
''' F4 repeats the search, Escape closes the form, and Enter moves focus like Tab.
''' </summary>
Public Class frm_pesq_venda_dia

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar()
    End Sub
    Private Sub Rotina_Limpar()
        lbl_data_inicial.Text = ""
        lbl_data_final.Text = ""
        lbl_valor_a_vista.Text = "0,00"
        lbl_valor_a_prazo.Text = "0,00"
        lbl_total.Text = "0,00"
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        Call Rotina_Gerar()
    End Sub
    Private Sub Rotina_Gerar()
        ' The running sums are zeroed so each search starts fresh instead of adding to the
        ' previous result.
        vSoma1 = 0.0
        vSoma2 = 0.0
        vSoma_Total = 0.0
        vSoma3 = 0.0
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Only rows with orc_val 'ven' are fetched, and the date range is filtered in the loop
        ' below.
        TB.Open("Select * from venda_a where orc_val = 'ven'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Try
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                ' Formatting to a day string and parsing it back drops the time of day, so a sale
                ' late on the final date still counts.
                If CDate(Format(TB.Fields("data_venda").Value, "dd/MM/yyyy")) >= dt_data_inicial.Value.Date And CDate(Format(TB.Fields("data_venda").Value, "dd/MM/yyyy")) <= dt_data_final.Value.Date Then
                    If TB.Fields("id_cp").Value = "000000" Then
                        vSoma1 = vSoma1 + TB.Fields("total_geral").Value
                    Else
                        vSoma2 = vSoma2 + TB.Fields("total_geral").Value
                    End If
                    vSoma3 = vSoma3 + TB.Fields("valor_custo").Value


                End If
                TB.MoveNext()
            Loop
        End If
        Finally
            ' The recordset is closed even if a field conversion throws, and then the labels are
            ' left unchanged.
            TB.Close()
        End Try

        lbl_data_inicial.Text = dt_data_inicial.Value
        lbl_data_final.Text = dt_data_final.Value

        lbl_valor_a_vista.Text = Format(vSoma1, "####0.00")
        lbl_valor_a_prazo.Text = Format(vSoma2, "####0.00")
        ' The total is recomputed from the two sums, so 150.5 and 49.5 display as 200.00.
        lbl_total.Text = Format((vSoma1 + vSoma2), "####0.00")
    End Sub

    Private Sub frm_pesq_venda_dia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Call Rotina_Gerar()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_venda_dia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' Marking the key handled stops the Enter keystroke itself from reaching the focused
            ' control.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_venda_dia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call Rotina_Limpar()
    End Sub
End Class
