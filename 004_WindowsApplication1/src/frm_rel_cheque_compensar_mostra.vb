' Shows the report of uncompensated cheques ('Nao') filtered by the date range and account picked
' on frm_rel_cheque_compensar, whose controls it reads directly, so that form must already hold
' its values.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class frm_rel_cheque_compensar_mostra

    Private Sub frm_rel_cheque_compensar_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not frm_rel_cheque_compensar.cmb_conta_corrente.Text = "" Then
            ' Dates are written as yyyy,MM,dd for Crystal's date(y,m,d), e.g. 5 March 2024 gives
            ' date(2024,03,05); doubling single quotes keeps the account inside its string
            ' literal.
            rpt_cheque_a_compensar1.RecordSelectionFormula = "{movimento_conta_corrente1.data_lancamento} >= date(" + Format(frm_rel_cheque_compensar.dt_data_inicial.Value, "yyyy,MM,dd") + ") and {movimento_conta_corrente1.data_lancamento} <= date(" + Format(frm_rel_cheque_compensar.dt_data_final.Value, "yyyy,MM,dd") + ") and {movimento_conta_corrente1.id_conta_corrente} = '" + Replace(frm_rel_cheque_compensar.cmb_conta_corrente.Text, "'", "''") + "' AND {movimento_conta_corrente1.cheque_compensado} = 'Nao'"
            relatorio.ReportSource = rpt_cheque_a_compensar1
            relatorio.Refresh()
        Else
            ' With no account chosen, every account in the range is listed.
            rpt_cheque_a_compensar1.RecordSelectionFormula = "{movimento_conta_corrente1.data_lancamento} >= date(" + Format(frm_rel_cheque_compensar.dt_data_inicial.Value, "yyyy,MM,dd") + ") and {movimento_conta_corrente1.data_lancamento} <= date(" + Format(frm_rel_cheque_compensar.dt_data_final.Value, "yyyy,MM,dd") + ") and {movimento_conta_corrente1.cheque_compensado} = 'Nao'"
            relatorio.ReportSource = rpt_cheque_a_compensar1
            relatorio.Refresh()
        End If
    End Sub
End Class
