''' <summary>
''' On load, keeps only rows whose id_orcamento equals the shared vPesquisa0, then refreshes the
''' viewer.
''' </summary>
Public Class frm_rel_orcamento

    Private Sub frm_rel_orcamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rpt_orcamento1.RecordSelectionFormula = "{venda_a1.id_orcamento} = '" & vPesquisa0 & "'"
        rel_relatorio.ReportSource = rpt_orcamento1
        rel_relatorio.Refresh()
    End Sub
End Class
