''' <summary>
''' Shows a report filtered by product description and family ranges that are read from
''' frm_rel_estoque's fields when this form loads.
''' </summary>
Public Class frm_rel_estoque_faturar

    ''' <summary>
    ''' Each lower bound is always added to the formula, even when its field is blank, while an
    ''' upper bound is added only when its field is non-blank after trimming; "Bolt", "" gives
    ''' "{produto1.descricao} &gt;= 'Bolt'" with no upper bound.
    ''' </summary>
    Private Sub frm_rel_estoque_faturar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Same quote-doubled ranges as the accounting report, plus {@estoque_faturar} > 0, which
        ' leaves out zero and negative amounts.
        rpt_estoque_faturar1.RecordSelectionFormula = "{produto1.descricao} >= '" & _
                                                        Replace(frm_rel_estoque.cmb_produto_inicial.Text, "'", "''") & "'" & _
                                                        If(frm_rel_estoque.cmb_produto_final.Text.Trim() = "", "", " and {produto1.descricao} <= '" & _
                                                        Replace(frm_rel_estoque.cmb_produto_final.Text, "'", "''") & "'") & " and {produto1.familia} >= '" & _
                                                        Replace(frm_rel_estoque.txt_familia_inicial.Text, "'", "''") & "'" & _
                                                        If(frm_rel_estoque.txt_familia_final.Text.Trim() = "", "", " and {produto1.familia} <= '" & _
                                                        Replace(frm_rel_estoque.txt_familia_final.Text, "'", "''") & "'") & "   and {@estoque_faturar} > 0 "
        ' Bound and refreshed only after the formula is set.
        relatorio.ReportSource = rpt_estoque_faturar1
        ' The fields are read only at load, so later edits on frm_rel_estoque do not change this
        ' report.
        relatorio.Refresh()

    End Sub

End Class
