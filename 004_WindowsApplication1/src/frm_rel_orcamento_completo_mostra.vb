''' <summary>
''' Opens the filled-in filter values of frm_rel_orcamento_feito and shows the full quote report
''' limited to them, so that form should be filled in before this one loads.
''' </summary>
Public Class frm_rel_orcamento_completo_mostra

    Private Sub frm_rel_orcamento_completo_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each bound is inclusive, and dates become Crystal date(yyyy,MM,dd) calls. Single quotes
        ' in text boxes are doubled, so a'b becomes a''b, to keep the quoted string intact. Only
        ' rows with a non-empty id_orcamento and orc_val 'orc' pass.
        rel_orcamento_completo1.RecordSelectionFormula = "{venda_a1.data_venda} >= date(" & Format(My.Forms.frm_rel_orcamento_feito.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {venda_a1.data_venda} <= date(" & Format(My.Forms.frm_rel_orcamento_feito.dt_data_final.Value, "yyyy,MM,dd") & ") and {venda_a1.id_usuario} >= '" & My.Forms.frm_rel_orcamento_feito.txt_id_usuario_inicial.Text.Replace("'", "''") & "'  and {venda_a1.id_usuario} <= '" & My.Forms.frm_rel_orcamento_feito.txt_id_usuario_final.Text.Replace("'", "''") & "' and {venda_a1.id_ccusto} >= '" & My.Forms.frm_rel_orcamento_feito.txt_ccusto_inicial.Text.Replace("'", "''") & "' and {venda_a1.id_ccusto} <= '" & My.Forms.frm_rel_orcamento_feito.txt_ccusto_final.Text.Replace("'", "''") & "' and {venda_a1.id_fp} >= '" & My.Forms.frm_rel_orcamento_feito.txt_id_fp_inicial.Text.Replace("'", "''") & "' and {venda_a1.id_fp} <= '" & My.Forms.frm_rel_orcamento_feito.txt_id_fp_final.Text.Replace("'", "''") & "' and {venda_a1.id_cp} >= '" & My.Forms.frm_rel_orcamento_feito.txt_id_cp_inicial.Text.Replace("'", "''") & "' and {venda_a1.id_cp} <= '" & My.Forms.frm_rel_orcamento_feito.txt_id_cp_final.Text.Replace("'", "''") & "' and {venda_a1.id_orcamento} <> '' and {venda_a1.orc_val} = 'orc'"
        ' The formula is set before the report is bound so the viewer loads it already filtered.
        relatorio.ReportSource = rel_orcamento_completo1
        ' Refresh reruns the report so the formula takes effect.
        relatorio.Refresh()

    End Sub
End Class
