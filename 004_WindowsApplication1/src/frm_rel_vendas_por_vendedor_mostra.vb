''' <summary>
''' Shows the per-seller sales report using the same frm_rel_vendas filters as the payment-method
''' report, setting the formula on load before the viewer binds it.
''' </summary>
Public Class frm_rel_vendas_por_vendedor_mostra

    Private Sub frm_rel_vendas_por_vendedor_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Field names must match the report's venda_a1 table, and an empty box makes its range
        ' match only empty values, so clearing a box does not widen the filter.
        rpt_venda_por_vendedor1.RecordSelectionFormula = "{venda_a1.data_venda} >= date(" & Format(frm_rel_vendas.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {venda_a1.data_venda} <= date(" & Format(frm_rel_vendas.dt_data_final.Value, "yyyy,MM,dd") & ") and {venda_a1.id_usuario} >= '" & Replace(frm_rel_vendas.txt_id_usuario_inicial.Text, "'", "''") & "'  and {venda_a1.id_usuario} <= '" & Replace(frm_rel_vendas.txt_id_usuario_final.Text, "'", "''") & "' and {venda_a1.id_ccusto} >= '" & Replace(frm_rel_vendas.txt_ccusto_inicial.Text, "'", "''") & "' and {venda_a1.id_ccusto} <= '" & Replace(frm_rel_vendas.txt_ccusto_final.Text, "'", "''") & "' and {venda_a1.id_fp} >= '" & Replace(frm_rel_vendas.txt_id_fp_inicial.Text, "'", "''") & "' and {venda_a1.id_fp} <= '" & Replace(frm_rel_vendas.txt_id_fp_final.Text, "'", "''") & "' and {venda_a1.id_cp} >= '" & Replace(frm_rel_vendas.txt_id_cp_inicial.Text, "'", "''") & "' and {venda_a1.id_cp} <= '" & Replace(frm_rel_vendas.txt_id_cp_final.Text, "'", "''") & "' and {venda_a1.id_venda} <> ''"
        relatorio.ReportSource = rpt_venda_por_vendedor1
        relatorio.Refresh()
    End Sub
End Class
