''' <summary>
''' When the form loads, it filters the embedded budget report to the id_orcamento held in
''' vPesquisa0, binds it to the viewer and refreshes it, so vPesquisa0 must be set first.
''' </summary>
Public Class frm_rel_orcamento_GranMarm

    Private Sub frm_rel_orcamento_GranMarm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.rpt_orcamento_marmoraria1.RecordSelectionFormula = "{venda_a1.id_orcamento} = '" & vPesquisa0 & "'"
        relatorio.ReportSource = Me.rpt_orcamento_marmoraria1
        relatorio.Refresh()
    End Sub
End Class
