' Shows a Crystal stock-to-invoice report using the same product, family and company filter from
' frm_rel_estoque, keeping only rows whose @estoque_faturar formula is positive; the filter is set
' on load before binding to relatorio.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource

Public Class frm_rel_estoque_faturar

    Private Sub frm_rel_estoque_faturar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' A blank final field omits that upper bound, so an initial family 'A' with an empty final
        ' keeps every family sorting at or after 'A'.
        rpt_estoque_faturar1.RecordSelectionFormula = "{produto1.descricao} >= '" & Replace(frm_rel_estoque.cmb_produto_inicial.Text, "'", "''") & "'" & If(frm_rel_estoque.cmb_produto_final.Text = "", "", " and {produto1.descricao} <= '" & Replace(frm_rel_estoque.cmb_produto_final.Text, "'", "''") & "'") & " and {produto1.familia} >= '" & Replace(frm_rel_estoque.txt_familia_inicial.Text, "'", "''") & "'" & If(frm_rel_estoque.txt_familia_final.Text = "", "", " and {produto1.familia} <= '" & Replace(frm_rel_estoque.txt_familia_final.Text, "'", "''") & "'") & "   and {empresa1.id_empresa} = '" & vID_EMPRESA & "' and {@estoque_faturar} > 0 "

        relatorio.ReportSource = rpt_estoque_faturar1
        relatorio.Refresh()


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
