' Shows a Crystal stock report filtered by the product and family ranges entered on
' frm_rel_estoque and by company vID_EMPRESA; the filter is set on load, before the report is
' bound to the relatorio viewer.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource

Public Class frm_rel_estoque_contabil

    Private Sub frm_rel_estoque_contabil_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Doubling single quotes keeps typed text inside the quoted literals, and a blank final
        ' field omits that upper bound, leaving only the lower one.
        rpt_estoque_contabil1.RecordSelectionFormula = "{produto1.descricao} >= '" & Replace(frm_rel_estoque.cmb_produto_inicial.Text, "'", "''") & "'" & If(frm_rel_estoque.cmb_produto_final.Text = "", "", " and {produto1.descricao} <= '" & Replace(frm_rel_estoque.cmb_produto_final.Text, "'", "''") & "'") & " and {produto1.familia} >= '" & Replace(frm_rel_estoque.txt_familia_inicial.Text, "'", "''") & "'" & If(frm_rel_estoque.txt_familia_final.Text = "", "", " and {produto1.familia} <= '" & Replace(frm_rel_estoque.txt_familia_final.Text, "'", "''") & "'") & " and {empresa1.id_empresa} = '" & vID_EMPRESA & "'"

        relatorio.ReportSource = rpt_estoque_contabil1
        relatorio.Refresh()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
