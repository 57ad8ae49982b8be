''' <summary>
''' Shows a help form that closes when its exit button is clicked or when Escape is pressed, and
''' does nothing on label clicks or on load.
''' </summary>
Public Class frm_help_001
    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Call Me.Close()
    End Sub

    Private Sub frm_help_001_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Escape closes the form just like the exit button, and any other key is ignored here.
        If e.KeyCode = Keys.Escape Then
            Call Me.Close()
        End If
    End Sub

    Private Sub frm_help_001_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
