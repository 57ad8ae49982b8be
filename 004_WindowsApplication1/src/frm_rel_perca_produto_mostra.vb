' Opens the rpt_perca_produto1 report in the viewer, filtered by the ranges chosen on
' frm_rel_perca_produto, so that form must hold its values when this one loads.
Imports System.Windows.Forms

Public Class frm_rel_perca_produto_mostra


    Private Sub frm_rel_perca_produto_mostra_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Quotes in typed text are doubled to keep each value inside its formula literal, and both
        ' dates are written as date(yyyy,MM,dd) calls.
        rpt_perca_produto1.RecordSelectionFormula = "{perca_produto1.descricao_produto} >= '" & Replace(frm_rel_perca_produto.cmb_produto_inicial.Text, "'", "''") & "' and {perca_produto1.descricao_produto} <= '" & Replace(frm_rel_perca_produto.cmb_produto_final.Text, "'", "''") & "' and {perca_produto1.id_venda} >= '" & Replace(frm_rel_perca_produto.txt_id_venda_inicial.Text, "'", "''") & "' and {perca_produto1.id_venda} <= '" & Replace(frm_rel_perca_produto.txt_id_venda_final.Text, "'", "''") & "' and {perca_produto1.data_lancamento} >= date(" & Format(frm_rel_perca_produto.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {perca_produto1.data_lancamento} <= date(" & Format(frm_rel_perca_produto.dt_data_final.Value, "yyyy,MM,dd") & ")"
        relatorio.ReportSource = rpt_perca_produto1
        relatorio.Refresh()
    End Sub
End Class
