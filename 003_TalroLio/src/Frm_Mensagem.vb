''' <summary>
''' Keeps PictureBox1 at the top of the form and horizontally centred each time the form is resized.
''' </summary>
Public Class Frm_Mensagem

    Private Sub Frm_Mensagem_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        PictureBox1.Top = 0
        ' Form width 400 and picture 100 give Left 150; a half-pixel result such as 150.5 rounds
        ' to even.
        PictureBox1.Left = (Me.Width - PictureBox1.Width) / 2


    End Sub


    Private Sub Frm_Mensagem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub
End Class
