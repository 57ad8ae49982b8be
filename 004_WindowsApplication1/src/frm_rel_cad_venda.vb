Public Class frm_rel_cad_venda

    Private Sub frm_rel_cad_venda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A failed step, including the export, stops the load and shows a message.
        Try


            Me.rpt_venda1.RecordSelectionFormula = "{venda_a1.id_venda} = " & "'" & vPesquisa0 & "'"
            Me.relatorio.ReportSource = Me.rpt_venda1
            Me.relatorio.Refresh()
            ' Saves the filtered report as a PDF at vPesquisa1.
            Me.rpt_venda1.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, vPesquisa1)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try


    End Sub
End Class
