''' <summary>
''' When the form loads, it binds rpt_emissao_recibo1 to the relatorio viewer and refreshes it, and
''' Button1 closes the form.
''' </summary>
Public Class frm_rel_recibo

    Private Sub frm_rel_recibo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        relatorio.ReportSource = rpt_emissao_recibo1
        ' The refresh comes after the source is assigned so that the viewer displays the newly
        ' bound report.
        relatorio.Refresh()
    End Sub
    Private Sub Button11_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
