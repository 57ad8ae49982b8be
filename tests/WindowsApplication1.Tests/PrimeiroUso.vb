''' <summary>What a new user meets first: the company screen unlocked, a user made in Funcionários logging in, the lost products list, the delivery receipt's SMS.</summary>
Public Class PrimeiroUso
    Inherits Tela

    Private ReadOnly Pasta As String = If(Environment.GetEnvironmentVariable("SERVIDORES"), "/tmp/servidores")

    ''' <summary>Desbloquear shows the password box; the general password typed, a second click enables the company's data.</summary>
    <Fact>
    Public Sub Desbloquear_Libera_Os_Dados_Da_Empresa()
        Menu(Function(m) m.EmpresaToolStripMenuItem1)
        Dim f = Forms.frm_cad_empresa
        f.bt_desbloquear.PerformClick()
        f.txt_senha.Text = vSenha_Geral
        f.bt_desbloquear.PerformClick()
        Assert.True(f.grp_dados_empresa.Enabled)
        f.Close()
    End Sub

    ''' <summary>A user saved with Acesso ao Sistema = Sim logs in and gets the menu.</summary>
    <Fact>
    Public Sub Usuario_Com_Acesso_Ao_Sistema_Entra()
        Menu(Function(m) m.FuncionáriosToolStripMenuItem)
        Conexao.Execute("delete from usuario where id_usuario = 'MENDA14'")
        Dim f = Forms.frm_cad_usuario
        Using New Dialogos
            f.txt_id_usuario.Text = "menda14"
            Sair(f.txt_id_usuario)
            f.txt_nome.Text = "USUARIO MENDA14"
            f.cmb_funcionario_ativo.Text = "Sim"
            f.cmb_acesso_sistema.SelectedIndex = 0
            f.txt_senha.Text = "m14"
            f.bt_salvar.PerformClick()
            f.Close()
            Forms.frm_menu.Close()
            Assert.Equal("Sim", Ler("acesso_sistema", "usuario where id_usuario = 'MENDA14'"))
            Forms.frm_acesso.Show()
            Forms.frm_acesso.txt_usuario.Text = "MENDA14"
            Forms.frm_acesso.txt_senha.Text = "m14"
            Forms.frm_acesso.bt_ok.PerformClick()
        End Using
        Assert.True(Forms.frm_menu.Visible)
        Conexao.Execute("delete from usuario where id_usuario = 'MENDA14'")
    End Sub

    ''' <summary>The list of lost products selects the sale range typed on its filter screen.</summary>
    <Fact>
    Public Sub Lista_De_Produtos_Perdidos_Filtra_As_Vendas()
        Menu(Function(m) m.ListaDeProdutosPerdidosToolStripMenuItem)
        Dim f = Forms.frm_rel_perca_produto
        f.txt_id_venda_inicial.Text = "94101"
        Sair(f.txt_id_venda_inicial)
        f.bt_gerar.PerformClick()
        Assert.Contains("{perca_produto1.id_venda} >= '000094101' and {perca_produto1.id_venda} <= '999999999'", Forms.frm_rel_perca_produto_mostra.Controls.OfType(Of CrystalDecisions.Windows.Forms.CrystalReportViewer).First.ReportSource.ToString)
        f.Close()
    End Sub

    ''' <summary>With the company's SMS on delivery, the receipt (here by the purchase order) sends the client's mobile the delivery SMS.</summary>
    <Fact>
    Public Sub Recibo_De_Entrega_Manda_O_Sms_Ao_Cliente()
        Dim celular As String = "119" & (Now.Ticks Mod 100000000).ToString("00000000")
        For Each sql In {"delete from cliente where id_cliente = '094101'", "delete from venda_a where id_venda = '000094101'",
                         "insert into cliente (id_cliente, razao_social, celular) values ('094101', 'CLIENTE MENDA14', '" & celular & "')",
                         "insert into venda_a (id_venda, id_cliente, razao_social, orc_val) values ('000094101', '094101', 'CLIENTE MENDA14', 'ven')"}
            Conexao.Execute(sql)
        Next
        Menu(Function(m) m.ReciboDeEntregaDeMercadoriaToolStripMenuItem)
        vUsar_SMS = "Sim"
        vEntrega_Mercadoria_SMS = "Sim"
        Dim r = Forms.frm_rel_recibo_entrega
        Digitar(r.txt_id_venda, "94101")
        r.opt_pela_compra.Checked = True
        r.bt_gerar.PerformClick()
        Dim linhas() As String = IO.File.ReadAllLines(IO.Path.Combine(Pasta, "sms.txt"))
        Assert.EndsWith(vbTab & "55" & celular & vbTab & "Parabens! Sua mercadoria esta saindo para entrega.", linhas(linhas.Length - 1))
        Conexao.Execute("delete from cliente where id_cliente = '094101'")
        Conexao.Execute("delete from venda_a where id_venda = '000094101'")
    End Sub
End Class
