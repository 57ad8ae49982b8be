' On load, filters the report from the values on the frm_rel_titulo_vencer_vencido_cr form, then
' shows it in the viewer, so that form must already be filled in.
Option Strict Off
Public Class frm_rel_titulo_vencer_vencido_cr_mostra

  Private Sub frm_rel_titulo_vencer_vencido_cr_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      ' Each range is inclusive at both ends. Dates become the report formula's
      ' date(year,month,day) arguments, and every text value goes through TextoFormula.
      rpt_titulos_vencer_vencidos_cr1.RecordSelectionFormula = "{ct_rec1.razao_social} >= '" & TextoFormula(frm_rel_titulo_vencer_vencido_cr.cmb_cliente_inicial.Text) & "' and {ct_rec1.razao_social} <= '" & TextoFormula(frm_rel_titulo_vencer_vencido_cr.cmb_cliente_final.Text) & "' and {ct_rec1.id_ccusto} >= '" & TextoFormula(frm_rel_titulo_vencer_vencido_cr.txt_ccusto_inicial.Text) & "' and {ct_rec1.id_ccusto} <= '" & TextoFormula(frm_rel_titulo_vencer_vencido_cr.txt_ccusto_final.Text) & "' and {ct_rec1.status} = '" & TextoFormula(frm_rel_titulo_vencer_vencido_cr.cmb_status.Text) & "' and {ct_rec1.data_vencimento} >= date(" & Format(frm_rel_titulo_vencer_vencido_cr.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {ct_rec1.data_vencimento} <= date(" & Format(frm_rel_titulo_vencer_vencido_cr.dt_data_final.Value, "yyyy,MM,dd") & ") and {ct_rec1.id_fp} >= '" & TextoFormula(frm_rel_titulo_vencer_vencido_cr.txt_fp_inicial.Text) & "' and {ct_rec1.id_fp} <= '" & TextoFormula(frm_rel_titulo_vencer_vencido_cr.txt_fp_final.Text) & "'"
      ' The formula is set before the report is bound and refreshed.
      relatorio.ReportSource = rpt_titulos_vencer_vencidos_cr1
      relatorio.Refresh()
  End Sub

  Private Function TextoFormula(ByVal valor As String) As String
      ' A missing value becomes an empty quoted literal.
      If valor Is Nothing Then Return ""
      ' Doubling quotes keeps text inside the literal, e.g. a'b becomes a''b.
      Return valor.Replace("'", "''")
  End Function
End Class
