''' <summary>frm_acesso, the start: the login through its own handlers opens frm_menu; a wrong password is refused.</summary>
Public Class Acesso
    Inherits Tela

    <Fact>
    Public Sub Login_Abre_O_Menu_E_Senha_Errada_E_Recusada()
        Using d As New Dialogos
            Dim f = Forms.frm_acesso
            f.Show()
            f.txt_usuario.Text = "ADMIN"
            f.txt_senha.Text = "errada"
            f.bt_ok.PerformClick()
            Assert.Contains("Senha inválida.", d.Textos)
            Assert.True(f.Visible)
            f.txt_senha.Text = "admin"
            f.bt_ok.PerformClick()
            Assert.False(f.Visible)
            Assert.True(Forms.frm_menu.Visible)
            Assert.Equal("ADMIN", vUsuario)
            Forms.frm_menu.Close()
            f.Close()
        End Using
    End Sub
End Class
