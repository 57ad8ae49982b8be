''' <summary>
''' Shows rpt_venda_11 for the sale in vPesquisa0 and the company chosen in frm_menu, and also saves
''' the report as a PDF file at the path held in vPesquisa1.
''' </summary>
Public Class frm_rel_cad_venda1

    Private Sub frm_rel_cad_venda1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A failing step is skipped without any message, and the lines after it still run.
        On Error Resume Next

        rpt_venda_11.RecordSelectionFormula = "{venda_a1.id_venda} = '" & Replace(vPesquisa0, "'", "''") & "' and {empresa1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "' and {venda_b1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "'"
        Me.relatorio.ReportSource = rpt_venda_11
        relatorio.Refresh()

        rpt_venda_11.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, vPesquisa1)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
