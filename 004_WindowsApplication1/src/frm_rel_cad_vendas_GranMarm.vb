''' <summary>
''' Shows the sale report for the single sale id held in vPesquisa0, so that value must be set
''' before this form loads.
''' </summary>
Public Class frm_rel_cad_vendas_GranMarm

    Private Sub frm_rel_cad_vendas_GranMarm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.rpt_venda_marmoraria1.RecordSelectionFormula = "{venda_a1.id_venda} = " & "'" & vPesquisa0 & "'"
        Me.relatorio.ReportSource = Me.rpt_venda_marmoraria1
        Me.relatorio.Refresh()

    End Sub
End Class
