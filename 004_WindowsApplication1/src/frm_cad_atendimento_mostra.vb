''' <summary>
''' On load, filters rpt_ficha_atendimento1 to the id_atendimento in vPesquisa0, shows it in
''' relatorio, then exports it as a PDF.
''' </summary>
Public Class frm_cad_atendimento_mostra

    Private Sub frm_cad_atendimento_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' A failing step stops the later steps and is reported.
        Try
            ' The filter is set before binding, so both the viewer and the export use only the
            ' matching record, compared as quoted text.
            rpt_ficha_atendimento1.RecordSelectionFormula = "{atendimento1.id_atendimento} = '" & vPesquisa0 & "'"
            relatorio.ReportSource = rpt_ficha_atendimento1
            relatorio.Refresh()

            ' Writes the filtered report as a PDF to the path held in vPesquisa1.
            rpt_ficha_atendimento1.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, vPesquisa1)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro.")
        End Try
        ' Runs even after a caught error, so vPesquisa0 is emptied for the next use.
        vPesquisa0 = ""

    End Sub
End Class
