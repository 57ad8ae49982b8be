' Closes the form from its exit button and makes Enter act like Tab.
Partial Public Class frm_cad_nfe
    Inherits System.Windows.Forms.Form

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_cad_nfe_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Handled suppresses the Enter character; the sent Tab then moves focus.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then e.Handled = True : SendKeys.Send("{TAB}")
    End Sub

End Class
