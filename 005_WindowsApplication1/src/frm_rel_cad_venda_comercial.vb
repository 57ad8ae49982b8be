''' <summary>
''' Shows one sale in a Crystal Reports viewer, selecting the row whose id_venda equals vPesquisa0
''' with quotes doubled, then refreshes it.
''' </summary>
Public Class frm_rel_cad_venda_comercial

    Private Sub frm_rel_cad_venda_comercial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        rpt_venda_comercial1.RecordSelectionFormula = "{venda_a1.id_venda} = '" & Replace(vPesquisa0, "'", "''") & "'"
        relatorio.ReportSource = rpt_venda_comercial1
        relatorio.Refresh()

    End Sub
End Class
