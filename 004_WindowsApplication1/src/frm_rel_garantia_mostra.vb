''' <summary>
''' On load, limits the certificate report to the sale whose id_venda equals vPesquisa0, then
''' displays it in the viewer.
''' </summary>
Public Class frm_rel_garantia_mostra

    Private Sub frm_rel_garantia_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rpt_certificado_garantia1.RecordSelectionFormula = "{venda_a1.id_venda} = '" & vPesquisa0 & "'"

        relatorio.ReportSource = rpt_certificado_garantia1
        relatorio.Refresh()
    End Sub
End Class
