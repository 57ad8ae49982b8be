''' <summary>
''' Shows the maximum-stock report in the viewer, filtered by product and family ranges read from
''' the default instance of frm_rel_estoque_minimo_maximo.
''' </summary>
Public Class frm_rel_estoque_maximo_mostra

    Private Sub frm_rel_estoque_maximo_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Bounds are inclusive, and all four are always added, so a blank final value compares as
        ' <= ''. Quotes are doubled to keep values inside the formula's string literals.
        rpt_estoque_maximo1.RecordSelectionFormula = "{produto1.descricao} >= '" & _
                                                        Replace(frm_rel_estoque_minimo_maximo.cmb_produto_inicial.Text, "'", "''") & "' and {produto1.descricao} <= '" & _
                                                        Replace(frm_rel_estoque_minimo_maximo.cmb_produto_final.Text, "'", "''") & "' and {produto1.familia} >= '" & _
                                                        Replace(frm_rel_estoque_minimo_maximo.txt_familia_inicial.Text, "'", "''") & "' and {produto1.familia} <= '" & _
                                                        Replace(frm_rel_estoque_minimo_maximo.txt_familia_final.Text, "'", "''") & "'"

        ' The formula is set first so that the bind and refresh use the filtered selection.
        relatorio.ReportSource = rpt_estoque_maximo1
        relatorio.Refresh()

    End Sub
End Class
