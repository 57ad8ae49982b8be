Imports CrystalDecisions.Shared

Public Class frm_cad_atendimento_mostra

    Private Sub frm_cad_atendimento_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Any error is skipped, so the form still opens and vPesquisa0 is cleared.
        On Error Resume Next

        rpt_ficha_atendimento1.RecordSelectionFormula = "{atendimento1.id_atendimento} = '" & Replace(vPesquisa0, "'", "''") & "' and {empresa1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "'"
        relatorio.ReportSource = rpt_ficha_atendimento1
        relatorio.Refresh()
        ' Saves the filtered sheet as PDF to vPesquisa1.
        rpt_ficha_atendimento1.ExportToDisk(ExportFormatType.PortableDocFormat, vPesquisa1)

        vPesquisa0 = ""

    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Me.Close()
    End Sub
End Class
