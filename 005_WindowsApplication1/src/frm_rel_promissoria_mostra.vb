Public Class frm_rel_promissoria_mostra

    Private Sub frm_rel_promissoria_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' promissoria holds only the notes frm_cad_promissoria has just written.
        relatorio.ReportSource = rpt_promissoria1
        relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
