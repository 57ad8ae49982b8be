''' <summary>
''' Shows the payment-method sales report filtered by the ranges on frm_rel_vendas, building the
''' selection formula on load before binding the report to the viewer.
''' </summary>
Public Class frm_rel_vendas_por_fp

    Private Sub frm_rel_vendas_por_fp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every bound is inclusive, and the id_fp and id_cp ranges are added to the date, user and
        ' cost centre ranges.
        rpt_venda_por_forma_pagamento1.RecordSelectionFormula = "{venda_a1.data_venda} >= date(" & Format(frm_rel_vendas.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {venda_a1.data_venda} <= date(" & Format(frm_rel_vendas.dt_data_final.Value, "yyyy,MM,dd") & ") and {venda_a1.id_usuario} >= '" & Replace(frm_rel_vendas.txt_id_usuario_inicial.Text, "'", "''") & "'  and {venda_a1.id_usuario} <= '" & Replace(frm_rel_vendas.txt_id_usuario_final.Text, "'", "''") & "' and {venda_a1.id_ccusto} >= '" & Replace(frm_rel_vendas.txt_ccusto_inicial.Text, "'", "''") & "' and {venda_a1.id_ccusto} <= '" & Replace(frm_rel_vendas.txt_ccusto_final.Text, "'", "''") & "' and {venda_a1.id_fp} >= '" & Replace(frm_rel_vendas.txt_id_fp_inicial.Text, "'", "''") & "' and {venda_a1.id_fp} <= '" & Replace(frm_rel_vendas.txt_id_fp_final.Text, "'", "''") & "' and {venda_a1.id_cp} >= '" & Replace(frm_rel_vendas.txt_id_cp_inicial.Text, "'", "''") & "' and {venda_a1.id_cp} <= '" & Replace(frm_rel_vendas.txt_id_cp_final.Text, "'", "''") & "' and {venda_a1.id_venda} <> ''"
        relatorio.ReportSource = rpt_venda_por_forma_pagamento1
        ' Refresh runs after ReportSource is set so that the viewer fetches data under the new
        ' formula.
        relatorio.Refresh()
    End Sub
End Class
