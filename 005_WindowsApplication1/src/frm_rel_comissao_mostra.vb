''' <summary>
''' Hosts a report viewer form whose own load handler and viewer load handler do nothing, so it
''' shows whatever the designer bound; Button1 closes it.
''' </summary>
Public Class frm_rel_comissao_mostra

    Private Sub frm_rel_comissao_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub relatorio_Load(sender As Object, e As EventArgs) Handles relatorio.Load

    End Sub
End Class
