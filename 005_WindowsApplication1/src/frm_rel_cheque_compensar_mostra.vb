''' <summary>
''' Shows the uncleared-cheques report for the dates, account and company chosen on
''' frm_rel_cheque_compensar, filtering it with a Crystal Reports selection formula built when the
''' form loads.
''' </summary>
Public Class frm_rel_cheque_compensar_mostra

    Private Sub frm_rel_cheque_compensar_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' An empty account box drops the account condition, so every account's cheques are listed.
        If frm_rel_cheque_compensar.cmb_conta_corrente.Text <> "" Then
            ' Dates are formatted as "yyyy,MM,dd" to fit Crystal's date(y,m,d). Both bounds are
            ' inclusive. Quotes in the account text are doubled so it stays one string literal.
            rpt_cheque_a_compensar1.RecordSelectionFormula = "{movimento_conta_corrente1.data_lancamento} >= date(" & Format(frm_rel_cheque_compensar.dt_data_inicial.Value, "yyyy,MM,dd") & ")" & " and " & "{movimento_conta_corrente1.data_lancamento} <= date(" & Format(frm_rel_cheque_compensar.dt_data_final.Value, "yyyy,MM,dd") & ")" & " and " & "{movimento_conta_corrente1.id_conta_corrente} = '" & frm_rel_cheque_compensar.cmb_conta_corrente.Text.Replace("'", "''") & "'" & " AND {movimento_conta_corrente1.cheque_compensado} = 'Nao' and {empresa1.id_empresa} = '" & vID_EMPRESA & "'"

            ' The formula is set before binding and refreshing, so the viewer shows filtered
            ' records.
            relatorio.ReportSource = rpt_cheque_a_compensar1
            relatorio.Refresh()
        Else

            ' Same filter, minus the account condition.
            rpt_cheque_a_compensar1.RecordSelectionFormula = "{movimento_conta_corrente1.data_lancamento} >= date(" & Format(frm_rel_cheque_compensar.dt_data_inicial.Value, "yyyy,MM,dd") & ")" & " and " & "{movimento_conta_corrente1.data_lancamento} <= date(" & Format(frm_rel_cheque_compensar.dt_data_final.Value, "yyyy,MM,dd") & ")" & " and {movimento_conta_corrente1.cheque_compensado} = 'Nao' and {empresa1.id_empresa} = '" & vID_EMPRESA & "'"

            relatorio.ReportSource = rpt_cheque_a_compensar1
            relatorio.Refresh()
        End If
    End Sub
End Class
