Public Class frm_rel_estoque_minimo_mostra

    Private Sub frm_rel_estoque_minimo_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        With rpt_estoque_minimo1
            ' Apostrophes are doubled to keep names inside the formula's string literals; both
            ' ranges are inclusive text comparisons, open above when the end field is blank.
            .RecordSelectionFormula = "{produto1.descricao} >= '" & Replace(frm_rel_estoque_minimo_maximo.cmb_produto_inicial.Text, "'", "''") & "'" & CStr(IIf(frm_rel_estoque_minimo_maximo.cmb_produto_final.Text = "", "", " and {produto1.descricao} <= '" & Replace(frm_rel_estoque_minimo_maximo.cmb_produto_final.Text, "'", "''") & "'")) & " and {produto1.familia} >= '" & Replace(frm_rel_estoque_minimo_maximo.txt_familia_inicial.Text, "'", "''") & "'" & CStr(IIf(frm_rel_estoque_minimo_maximo.txt_familia_final.Text = "", "", " and {produto1.familia} <= '" & Replace(frm_rel_estoque_minimo_maximo.txt_familia_final.Text, "'", "''") & "'"))
        End With

        relatorio.ReportSource = rpt_estoque_minimo1
        ' Refresh reruns the report with the filter set above.
        relatorio.Refresh()

    End Sub
End Class
