Public Class frm_rel_cad_venda

    Private Sub frm_rel_cad_venda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Failed steps, including the export, are skipped without any message.
        On Error Resume Next


            Me.rpt_venda1.RecordSelectionFormula = "{venda_a1.id_venda} = " & "'" & vPesquisa0 & "'"
            Me.relatorio.ReportSource = Me.rpt_venda1
            Me.relatorio.Refresh()
            ' Saves the filtered report as a PDF at vPesquisa1.
            Me.rpt_venda1.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, vPesquisa1)


    End Sub
End Class
