''' <summary>
''' Shows the sale in vPesquisa0 for the current company, then saves the same report as a PDF at the
''' path in vPesquisa1.
''' </summary>
Public Class frm_rel_cad_venda

    Private Sub frm_rel_cad_venda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

        rpt_venda1.RecordSelectionFormula = "{venda_a1.id_venda} = '" & Replace(vPesquisa0, "'", "''") & "' and {empresa1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "' and {venda_b1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "'"
        Me.relatorio.ReportSource = rpt_venda1
        relatorio.Refresh()

        ' The export comes after the filter, so the PDF holds the same records as the viewer. Any
        ' error here or above is only shown in a message box.
        rpt_venda1.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, vPesquisa1)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()

    End Sub
End Class
