''' <summary>
''' On load, filters the report to the one sale whose id equals vPesquisa0, compared as quoted text,
''' then binds and refreshes the viewer.
''' </summary>
Public Class frm_rel_cad_venda_comercial

    Private Sub frm_rel_cad_venda_comercial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.rpt_venda_comercial1.RecordSelectionFormula = "{venda_a1.id_venda} = " & "'" & vPesquisa0 & "'"
        Me.relatorio.ReportSource = Me.rpt_venda_comercial1
        Me.relatorio.Refresh()

    End Sub
End Class
