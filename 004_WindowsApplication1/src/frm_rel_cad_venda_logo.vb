Public Class frm_rel_cad_venda_logo

    Private Sub frm_rel_cad_venda_logo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Failed steps, including the export, are skipped; the last error is shown at the end.
        On Error Resume Next

        Me.rpt_venda_logo1.RecordSelectionFormula = "{venda_a1.id_venda} = " & "'" & vPesquisa0 & "'"
        Me.relatorio.ReportSource = Me.rpt_venda_logo1
        Me.relatorio.Refresh()
        ' Saves the same filtered report as a PDF at vPesquisa1.
        Me.rpt_venda_logo1.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, vPesquisa1)
        If Err.Number <> 0 Then
            MsgBox("Não foi possível gerar o relatório em PDF: " & Err.Description, MsgBoxStyle.Exclamation)
        End If
    End Sub
End Class
