''' <summary>
''' On load, shows the logo report for one sale and saves it as a PDF.
''' </summary>
Public Class frm_rel_anexo_um_logo

    Private Sub frm_rel_anexo_um_logo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Trager o numero da venda pela escolha no list
        Me.rpt_anexo_um_logo1.RecordSelectionFormula = "{venda_a1.id_venda} = '" & Replace(vNumero_Contrato, "'", "''") & "'"


        Me.rpt_relatorio.ReportSource = rpt_anexo_um_logo1
        Me.rpt_relatorio.Refresh()

        ' Runs after the selection formula is set, so the PDF written to vPesquisa2 holds only
        ' that sale.
        Me.rpt_anexo_um_logo1.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, vPesquisa2)
    End Sub
End Class
