''' <summary>
''' Shows the supplier report filtered to the name range chosen on the supplier selection form,
''' applied once when this form loads.
''' </summary>
Public Class frm_rel_fornecedor_mostra

    Private Sub frm_rel_fornecedor_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Doubling single quotes keeps a name containing an apostrophe inside the literal; both
        ' bounds are inclusive.
        rpt_fornecedor1.RecordSelectionFormula = "{fornecedor1.razao_social} >= '" & frm_rel_fornecedor.cmb_fornecedor_inicial.Text.Replace("'", "''") & "' and {fornecedor1.razao_social} <= '" & frm_rel_fornecedor.cmb_fornecedor_final.Text.Replace("'", "''") & "'"
        relatorio.ReportSource = rpt_fornecedor1
        relatorio.Refresh()
    End Sub
End Class
