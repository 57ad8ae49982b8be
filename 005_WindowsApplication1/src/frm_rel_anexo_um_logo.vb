''' <summary>
''' On load, shows the Crystal report for one sale in the viewer and saves it as a PDF at the path
''' in vPesquisa2.
''' </summary>
Public Class frm_rel_anexo_um_logo

    Private Sub frm_rel_anexo_um_logo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only the sale whose id equals vNumero_Contrato, compared as quoted text, is selected.
        rpt_anexo_um_logo1.RecordSelectionFormula = "{venda_a1.id_venda} = '" & vNumero_Contrato & "'"
        rpt_relatorio.ReportSource = rpt_anexo_um_logo1
        rpt_relatorio.Refresh()
        rpt_anexo_um_logo1.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, vPesquisa2)
    End Sub
End Class
