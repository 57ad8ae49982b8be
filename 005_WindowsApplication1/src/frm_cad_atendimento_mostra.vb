Imports CrystalDecisions.Shared

Public Class frm_cad_atendimento_mostra

    Private Sub frm_cad_atendimento_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' A failing step stops the later steps and is reported; the form still opens and
        ' vPesquisa0 is cleared.
        Try
            rpt_ficha_atendimento1.RecordSelectionFormula = "{atendimento1.id_atendimento} = '" & Replace(vPesquisa0, "'", "''") & "' and {empresa1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "'"
            relatorio.ReportSource = rpt_ficha_atendimento1
            relatorio.Refresh()
            ' Saves the filtered sheet as PDF to vPesquisa1.
            rpt_ficha_atendimento1.ExportToDisk(ExportFormatType.PortableDocFormat, vPesquisa1)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro.")
        End Try

        vPesquisa0 = ""

    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Me.Close()
    End Sub
End Class
