''' <summary>
''' Shows a Crystal report of product losses, limited to the product-description and entry-date
''' ranges chosen on the frm_rel_perca_produto form, which this form reads as it loads.
''' </summary>
Public Class frm_rel_perca_produto_mostra

    Private Sub frm_rel_perca_produto_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Single quotes are doubled so that a description such as O'X stays a valid string
        ' literal, and dates are written as date(yyyy,MM,dd). All four bounds are inclusive.
        rpt_perca_produto1.RecordSelectionFormula = "{perca_produto1.descricao_produto} >= '" & Replace(frm_rel_perca_produto.cmb_produto_inicial.Text, "'", "''") & "' and {perca_produto1.descricao_produto} <= '" & Replace(frm_rel_perca_produto.cmb_produto_final.Text, "'", "''") & _
        "' and {perca_produto1.data_lancamento} >= date(" & Format(frm_rel_perca_produto.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {perca_produto1.data_lancamento} <= date(" & Format(frm_rel_perca_produto.dt_data_final.Value, "yyyy,MM,dd") & ")"

        relatorio.ReportSource = rpt_perca_produto1
        relatorio.Refresh()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Me.Close()

    End Sub

End Class
