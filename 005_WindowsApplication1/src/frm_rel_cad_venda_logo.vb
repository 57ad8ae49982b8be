Imports crystaldecisions.shared
Public Class frm_rel_cad_venda_logo
    Private Sub frm_rel_cad_venda_logo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Errors are skipped, so the window still opens even if filtering or the PDF export fails;
        ' the last error is shown at the end.
        On Error Resume Next
        ' The sale id is matched as quoted text.
        rpt_venda_logo1.RecordSelectionFormula = "{venda_a1.id_venda} = '" & vPesquisa0 & "'"
        relatorio.ReportSource = rpt_venda_logo1
        relatorio.Refresh()
        rpt_venda_logo1.ExportToDisk(ExportFormatType.PortableDocFormat, vPesquisa1)
        If Err.Number <> 0 Then
            MsgBox("Não foi possível gerar o relatório em PDF: " & Err.Description, MsgBoxStyle.Exclamation)
        End If

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
