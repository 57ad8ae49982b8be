''' <summary>
''' Builds a Crystal selection formula for rpt_relatorio_requisicao_compra1 on load, reading every
''' bound straight from the open frm_rel_requisicao_compra form, then binds the report to the viewer
''' and refreshes it. The filter is a chain of inclusive ranges over company, requisition code,
''' id_venda and dates. The text of cmb_produto_comprado decides whether a produto_comprado match is
''' added. Button1 only closes the form.
''' </summary>
Public Class frm_rel_requisicao_compra_mostra1
    Private Sub frm_rel_requisicao_compra_mostra1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' "Sim" or "Nao" adds an equality test on produto_comprado, while empty text filters
        ' without it. Any other text matches neither branch, so the report keeps whatever
        ' RecordSelectionFormula it already had.
        If frm_rel_requisicao_compra.cmb_produto_comprado.Text = "Sim" Or frm_rel_requisicao_compra.cmb_produto_comprado.Text = "Nao" Then
            ' Text bounds are quoted with single quotes doubled, so comparisons are between
            ' strings. Dates are formatted "yyyy,MM,dd" to produce date(year,month,day) literals.
            ' The b1 table is limited only by the requisition code range.
            rpt_relatorio_requisicao_compra1.RecordSelectionFormula = "{empresa1.id_empresa} >= '" & Replace(frm_rel_requisicao_compra.txt_id_empresa_inicial.Text, "'", "''") & "' and {empresa1.id_empresa} <= '" & Replace(frm_rel_requisicao_compra.txt_id_empresa_final.Text, "'", "''") & "' and {requisicao_compra_a1.cod_requisicao} >= '" & Replace(frm_rel_requisicao_compra.txt_requisicao_inicial.Text, "'", "''") & "' and {requisicao_compra_a1.cod_requisicao} <= '" & Replace(frm_rel_requisicao_compra.txt_requisicao_final.Text, "'", "''") & "' and {requisicao_compra_a1.id_venda} >= '" & Replace(frm_rel_requisicao_compra.txt_id_venda_inicial.Text, "'", "''") & "' and {requisicao_compra_a1.id_venda} <= '" & Replace(frm_rel_requisicao_compra.txt_id_venda_final.Text, "'", "''") & "' and {requisicao_compra_a1.data_emissao} >= date(" & Format(frm_rel_requisicao_compra.dt_emissao_inicial.Value, "yyyy,MM,dd") & ") and {requisicao_compra_a1.data_emissao} <= date(" & Format(frm_rel_requisicao_compra.dt_emissao_final.Value, "yyyy,MM,dd") & " ) and {requisicao_compra_a1.data_maxima} >= date(" & Format(frm_rel_requisicao_compra.dt_emissao_inicial.Value, "yyyy,MM,dd") & ") and {requisicao_compra_a1.data_maxima} <= date(" & Format(frm_rel_requisicao_compra.dt_emissao_final.Value, "yyyy,MM,dd") & " ) and {requisicao_compra_a1.produto_comprado} = '" & Replace(frm_rel_requisicao_compra.cmb_produto_comprado.Text, "'", "''") & "'" & _
                " and {requisicao_compra_b1.cod_requisicao} >= '" & Replace(frm_rel_requisicao_compra.txt_requisicao_inicial.Text, "'", "''") & "' and {requisicao_compra_b1.cod_requisicao} <= '" & Replace(frm_rel_requisicao_compra.txt_requisicao_final.Text, "'", "''") & "'"
        ElseIf frm_rel_requisicao_compra.cmb_produto_comprado.Text = "" Then
            ' This is the same formula without the produto_comprado term, so rows with either
            ' value pass.
            rpt_relatorio_requisicao_compra1.RecordSelectionFormula = "{empresa1.id_empresa} >= '" & Replace(frm_rel_requisicao_compra.txt_id_empresa_inicial.Text, "'", "''") & "' and {empresa1.id_empresa} <= '" & Replace(frm_rel_requisicao_compra.txt_id_empresa_final.Text, "'", "''") & "' and {requisicao_compra_a1.cod_requisicao} >= '" & Replace(frm_rel_requisicao_compra.txt_requisicao_inicial.Text, "'", "''") & "' and {requisicao_compra_a1.cod_requisicao} <= '" & Replace(frm_rel_requisicao_compra.txt_requisicao_final.Text, "'", "''") & "' and {requisicao_compra_a1.id_venda} >= '" & Replace(frm_rel_requisicao_compra.txt_id_venda_inicial.Text, "'", "''") & "' and {requisicao_compra_a1.id_venda} <= '" & Replace(frm_rel_requisicao_compra.txt_id_venda_final.Text, "'", "''") & "' and {requisicao_compra_a1.data_emissao} >= date(" & Format(frm_rel_requisicao_compra.dt_emissao_inicial.Value, "yyyy,MM,dd") & ") and {requisicao_compra_a1.data_emissao} <= date(" & Format(frm_rel_requisicao_compra.dt_emissao_final.Value, "yyyy,MM,dd") & " ) and {requisicao_compra_a1.data_maxima} >= date(" & Format(frm_rel_requisicao_compra.dt_emissao_inicial.Value, "yyyy,MM,dd") & ") and {requisicao_compra_a1.data_maxima} <= date(" & Format(frm_rel_requisicao_compra.dt_emissao_final.Value, "yyyy,MM,dd") & " )" & _
                " and {requisicao_compra_b1.cod_requisicao} >= '" & Replace(frm_rel_requisicao_compra.txt_requisicao_inicial.Text, "'", "''") & "' and {requisicao_compra_b1.cod_requisicao} <= '" & Replace(frm_rel_requisicao_compra.txt_requisicao_final.Text, "'", "''") & "'"
        End If


        ' The formula is set above before the source is assigned and refreshed, so the refresh
        ' runs with the new selection.
        relatorio.ReportSource = rpt_relatorio_requisicao_compra1
        relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub
End Class
