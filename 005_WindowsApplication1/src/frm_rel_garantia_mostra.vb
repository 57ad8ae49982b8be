' On load, points the viewer at a Crystal report limited to one sale id.
Imports CrystalDecisions.CrystalReports.Engine


Public Class frm_rel_garantia_mostra


    Private Sub frm_rel_garantia_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Doubling single quotes keeps the id inside the formula's quoted string.
        rpt_certificado_garantia1.RecordSelectionFormula = "{venda_a1.id_venda} = '" & Replace(vPesquisa0, "'", "''") & "'"
        relatorio.ReportSource = rpt_certificado_garantia1
        relatorio.Refresh()
    End Sub
End Class
