''' <summary>
''' Shows the rpt_montagem report for the single id_montagem value held in vPesquisa0; the button
''' closes the form.
''' </summary>
Public Class frm_rel_montagem_mostra

    Private Sub frm_rel_montagem_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The id is matched as quoted text.
        Me.rpt_montagem1.RecordSelectionFormula = "{montagem1.id_montagem} = '" & vPesquisa0 & "'"
        Me.relatorio.ReportSource = rpt_montagem1
        Me.relatorio.Refresh()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub relatorio_Load(sender As Object, e As EventArgs) Handles relatorio.Load

    End Sub
End Class
