''' <summary>frm_acesso, the start: the login through its own handlers opens frm_menu; a wrong password is refused.</summary>
Public Class Acesso
    Private ReadOnly Forms As WindowsApplication1.My.MyProject.MyForms = WindowsApplication1.My.MyProject.Forms
    Private Mensagens As String = ""

    ''' <summary>Answers a message box with its first button and keeps the texts it held.</summary>
    Private Sub Responder(sender As Object, e As EventArgs)
        For Each f As Windows.Forms.Form In Windows.Forms.Application.OpenForms
            If Not (f.Modal AndAlso f.Visible) Then Continue For
            For Each c In f.GetType.GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                If c.FieldType Is GetType(String) Then Mensagens &= c.GetValue(f) & "|"
            Next
            Dim b = f.Controls.OfType(Of Windows.Forms.Button).First
            f.BeginInvoke(New Windows.Forms.MethodInvoker(AddressOf b.PerformClick))
            Exit For
        Next
    End Sub

    <Fact>
    Public Sub Login_Abre_O_Menu_E_Senha_Errada_E_Recusada()
        IO.Directory.CreateDirectory("c:/WinNet")
        IO.File.WriteAllText("c:/WinNet/empresa.txt", "127.0.0.1")
        Using t As New Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
            AddHandler t.Tick, AddressOf Responder
            Dim f = Forms.frm_acesso
            f.Show()
            f.txt_usuario.Text = "ADMIN"
            f.txt_senha.Text = "errada"
            f.bt_ok.PerformClick()
            Assert.Contains("Senha inválida.", Mensagens)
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
