''' <summary>
''' Closes this form when Button1 is clicked; the Load handler does nothing.
''' </summary>
Public Class frm_pesq_cp_por_receita_mostra

    Private Sub frm_pesq_cp_por_receita_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
