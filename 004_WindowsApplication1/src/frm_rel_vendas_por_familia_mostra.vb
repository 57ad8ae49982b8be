''' <summary>
''' Filters the family sales report by the ranges typed on frm_rel_vendas and shows it in the viewer
''' on load, so that form must still hold its values when this one opens.
''' </summary>
Public Class frm_rel_vendas_por_familia_mostra

    Private Sub frm_rel_vendas_por_familia_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Dates become date(yyyy,MM,dd) literals, and text bounds are quoted with apostrophes
        ' doubled and compared as strings, so '10' sorts before '9'.
        rpt_venda_por_familia1.RecordSelectionFormula = "{venda_b1.data_venda} >= date(" & Format(frm_rel_vendas.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {venda_b1.data_venda} <= date(" & Format(frm_rel_vendas.dt_data_final.Value, "yyyy,MM,dd") & ") and {venda_b1.id_usuario} >= '" & Replace(frm_rel_vendas.txt_id_usuario_inicial.Text, "'", "''") & "'  and {venda_b1.id_usuario} <= '" & Replace(frm_rel_vendas.txt_id_usuario_final.Text, "'", "''") & "' and {venda_b1.id_ccusto} >= '" & Replace(frm_rel_vendas.txt_ccusto_inicial.Text, "'", "''") & "' and {venda_b1.id_ccusto} <= '" & Replace(frm_rel_vendas.txt_ccusto_final.Text, "'", "''") & "' and {venda_b1.ID_familia} >= '" & Replace(frm_rel_vendas.txt_familia_inicial.Text, "'", "''") & "' and {venda_b1.ID_familia} <= '" & Replace(frm_rel_vendas.txt_familia_final.Text, "'", "''") & "' and {venda_b1.id_venda} <> ''"
        relatorio.ReportSource = rpt_venda_por_familia1
        relatorio.Refresh()
    End Sub
End Class
