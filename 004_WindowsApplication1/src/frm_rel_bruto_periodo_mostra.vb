''' <summary>
''' Filters and shows the gross sales-by-period report when the form loads. It reads its criteria
''' from frm_rel_vendas through that form's default instance, so that form must be filled in first.
''' </summary>
Public Class frm_rel_bruto_periodo_mostra

    Private Sub frm_rel_bruto_periodo_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Builds inclusive ranges on sale date, user, cost-centre, fp and cp ids, which compare
        ' textually. Single quotes are doubled to stay inside the literals. The last test admits
        ' only records whose id_venda is not empty.
        rpt_bruto_periodo1.RecordSelectionFormula = "{venda_a1.data_venda} >= date(" & Format(frm_rel_vendas.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {venda_a1.data_venda} <= date(" & Format(frm_rel_vendas.dt_data_final.Value, "yyyy,MM,dd") & ") and {venda_a1.id_usuario} >= '" & frm_rel_vendas.txt_id_usuario_inicial.Text.Replace("'", "''") & "'  and {venda_a1.id_usuario} <= '" & frm_rel_vendas.txt_id_usuario_final.Text.Replace("'", "''") & "' and {venda_a1.id_ccusto} >= '" & frm_rel_vendas.txt_ccusto_inicial.Text.Replace("'", "''") & "' and {venda_a1.id_ccusto} <= '" & frm_rel_vendas.txt_ccusto_final.Text.Replace("'", "''") & "' and {venda_a1.id_fp} >= '" & frm_rel_vendas.txt_id_fp_inicial.Text.Replace("'", "''") & "' and {venda_a1.id_fp} <= '" & frm_rel_vendas.txt_id_fp_final.Text.Replace("'", "''") & "' and {venda_a1.id_cp} >= '" & frm_rel_vendas.txt_id_cp_inicial.Text.Replace("'", "''") & "' and {venda_a1.id_cp} <= '" & frm_rel_vendas.txt_id_cp_final.Text.Replace("'", "''") & "' and {venda_a1.id_venda} <> ''"

        ' The viewer refreshes after it is bound, so it runs with this formula.
        relatorio.ReportSource = rpt_bruto_periodo1
        relatorio.Refresh()
    End Sub


End Class
