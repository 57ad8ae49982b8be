Public Class frm_rel_comissao_externa_mostra

    Private Sub frm_rel_rel_comissao_externa_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Dates formatted yyyy,MM,dd become Crystal date(y,m,d) literals; doubling single quotes
        ' keeps the typed ID inside its quoted string. A chosen partner is matched exactly; with
        ' none chosen, every partner is listed.
        Me.rpt_comissao_externa1.RecordSelectionFormula = "{venda_a1.data_venda} >= date(" & Format$(frm_rel_comissoes_externas.dt_inicial.Value, "yyyy,MM,dd") & ") and {venda_a1.data_venda} <= date(" & Format$(frm_rel_comissoes_externas.dt_final.Value, "yyyy,MM,dd") & ") and {venda_a1.id_arquiteto} " & IIf(frm_rel_comissoes_externas.txt_id_externo.Text = "", ">=", "=") & " '" & frm_rel_comissoes_externas.txt_id_externo.Text.Replace("'", "''") & "'  and {venda_a1.orc_val} = 'ven'"
        vPesquisa0 = "ven"
        vPesquisa1 = frm_rel_comissoes_externas.cmb_externo.Text
        Me.relatorio.ReportSource = Me.rpt_comissao_externa1
        ' Refresh reruns the report so the new selection formula applies.
        Me.relatorio.Refresh()
    End Sub
End Class
