Public Class frm_cad_atendimento_mostra

    Private Sub frm_cad_atendimento_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Any failing step is skipped; the later steps still run.
        On Error Resume Next
        rpt_ficha_atendimento1.RecordSelectionFormula = "{atendimento1.id_atendimento} = '" & vPesquisa0 & "'"
        relatorio.ReportSource = rpt_ficha_atendimento1
        relatorio.Refresh()

        ' Saves the filtered report as a PDF at the path in vPesquisa1.
        rpt_ficha_atendimento1.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, vPesquisa1)
        vPesquisa0 = ""

    End Sub
End Class
