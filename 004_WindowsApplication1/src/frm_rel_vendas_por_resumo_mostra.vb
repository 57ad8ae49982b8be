''' <summary>
''' Shows the full summary sales report for the date range on frm_rel_vendas only, ignoring that
''' form's user, cost centre and other ranges.
''' </summary>
Public Class frm_rel_vendas_por_resumo_mostra

    Private Sub frm_rel_vendas_por_resumo_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Here orc_val = 'ven' is the extra filter, in place of the empty-sale-ID check.
        rpt_venda_por_resumo_completo1.RecordSelectionFormula = "{venda_a1.data_venda} >= date(" & Format(frm_rel_vendas.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {venda_a1.data_venda} <= date(" & Format(frm_rel_vendas.dt_data_final.Value, "yyyy,MM,dd") & ") and {venda_a1.orc_val} = 'ven'"
        relatorio.ReportSource = rpt_venda_por_resumo_completo1
        relatorio.Refresh()
    End Sub
End Class
