Public Class frm_rel_estoque_contabil

    Private Sub frm_rel_estoque_contabil_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Inclusive text ranges read from frm_rel_estoque's default instance; a blank final product or
        ' family leaves that range open. Each single quote is doubled so a value like 2' pipe cannot
        ' end the formula's string literal.
        rpt_estoque_contabil1.RecordSelectionFormula = "{produto1.descricao} >= '" & _
                                                        Replace(frm_rel_estoque.cmb_produto_inicial.Text, "'", "''") & "'" & _
                                                        If(frm_rel_estoque.cmb_produto_final.Text.Trim() = "", "", " and {produto1.descricao} <= '" & _
                                                        Replace(frm_rel_estoque.cmb_produto_final.Text, "'", "''") & "'") & " and {produto1.familia} >= '" & _
                                                        Replace(frm_rel_estoque.txt_familia_inicial.Text, "'", "''") & "'" & _
                                                        If(frm_rel_estoque.txt_familia_final.Text.Trim() = "", "", " and {produto1.familia} <= '" & _
                                                        Replace(frm_rel_estoque.txt_familia_final.Text, "'", "''") & "'")
        ' Bound and refreshed after the formula is set, so the viewer shows filtered rows.
        relatorio.ReportSource = rpt_estoque_contabil1
        relatorio.Refresh()

    End Sub
End Class
