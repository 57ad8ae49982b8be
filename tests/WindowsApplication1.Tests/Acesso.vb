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

    ''' <summary>User G1H, whose password h1 is stored as the user screen stores it (Senha_Cifrada), with the rights that the checks below ask for.</summary>
    Private Shared Sub Usuario_Cifrado()
        Conexao.Execute("delete from usuario where id_usuario = 'G1H'")
        Conexao.Execute("insert into usuario (id_usuario, nome, senha, acesso_sistema, acesso_apura_venda) values ('G1H', 'USUARIO G1H', '" & Senha_Cifrada("h1") & "', 'Sim', 'Sim')")
    End Sub

    ''' <summary>A user whose password was stored in plain text before the hashing logs in with it, and from then on it is stored hashed.</summary>
    <Fact>
    Public Sub Senha_Em_Texto_Entra_E_Passa_A_Cifrada()
        Conexao.Execute("delete from usuario where id_usuario = 'G1P'")
        Conexao.Execute("insert into usuario (id_usuario, nome, senha, acesso_sistema) values ('G1P', 'USUARIO G1P', 'p1', 'Sim')")
        Using New Dialogos
            Dim f = Forms.frm_acesso
            f.Show()
            f.txt_usuario.Text = "G1P"
            f.txt_senha.Text = "p1"
            f.bt_ok.PerformClick()
            Assert.True(Forms.frm_menu.Visible)
            Forms.frm_menu.Close()
            f.Close()
        End Using
        Dim gravada As String = Ler("senha", "usuario where id_usuario = 'G1P'")
        Assert.NotEqual("p1", gravada)
        Assert.True(Senha_Confere("p1", gravada))
        Conexao.Execute("delete from usuario where id_usuario = 'G1P'")
    End Sub

    ''' <summary>Excluir Venda checks a hashed password twice: at OK (a wrong one refused, the right one opens the sale's fields) and again at Excluir (here of a sale that does not exist).</summary>
    <Fact>
    Public Sub Excluir_Venda_Confere_A_Senha_Cifrada()
        Usuario_Cifrado()
        Menu(Function(m) m.ExcluirVendaToolStripMenuItem)
        Dim x = Forms.frm_cad_excluir_venda
        Using d As New Dialogos
            x.txt_usuario.Text = "G1H"
            x.txt_senha.Text = "h2"
            x.bt_ok.PerformClick()
            Assert.Contains("Senha inválida.", d.Textos)
            Assert.False(x.grp_venda.Enabled)
            x.txt_senha.Text = "h1"
            x.bt_ok.PerformClick()
            Assert.True(x.grp_venda.Enabled)
            d.Textos.Clear()
            x.txt_id_venda.Text = "G1NENHUMA"
            x.bt_excluir.PerformClick()
            Assert.DoesNotContain("Senha inválida.", d.Textos)
            Assert.Contains("Venda não encontrada. Verifique se foi informado CODIGO DA VENDA E DA EMPRESA.", d.Textos)
        End Using
        x.Close()
        Conexao.Execute("delete from usuario where id_usuario = 'G1H'")
    End Sub

    ''' <summary>Vender's "apura venda" unlock takes a user's hashed password: a wrong one leaves the cost columns hidden, the right one shows them.</summary>
    <Fact>
    Public Sub Liberar_Apuracao_Confere_A_Senha_Cifrada()
        Usuario_Cifrado()
        Menu()
        Dim v = Forms.frm_cad_vender
        v.MdiParent = Forms.frm_menu
        Using New Dialogos
            v.Show()
            v.txt_libera_usuario.Text = "G1H"
            v.txt_libera_senha.Text = "h2"
            v.bt_libera_apuracao.PerformClick()
            Assert.False(v.DBG_PRODUTOS.Columns(9).Visible)
            v.txt_libera_senha.Text = "h1"
            v.bt_libera_apuracao.PerformClick()
            Assert.True(v.DBG_PRODUTOS.Columns(9).Visible)
        End Using
        v.Close()
        Conexao.Execute("delete from usuario where id_usuario = 'G1H'")
    End Sub
End Class
