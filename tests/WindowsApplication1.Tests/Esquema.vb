''' <summary>The schema's columns keep what the screens write and read, and bacen holds the IBGE municipalities.</summary>
Public Class Esquema
    Inherits Tela

    ''' <summary>The order's freight ("CIF"/"FOB") is saved and shown again when the order is opened.</summary>
    <Fact>
    Public Sub Ordem_De_Compra_Guarda_O_Frete()
        Conexao.Execute("delete from ordem_compra_a where id_ordem_compra = '000014141'")
        Conexao.Execute("delete from fornecedor where id_fornecedor = 'E41F'")
        Conexao.Execute("insert into fornecedor (id_fornecedor, razao_social) values ('E41F', 'FORNECEDOR E41')")
        Menu(Function(m) m.CadastroDeOrdemDeCompraToolStripMenuItem)
        Forms.frm_menu.TXT_ID_EMPRESA.Text = "001"
        vAutonumeracao_OC = "Nao"
        Dim f = Forms.frm_cad_ordem_compra
        Using New Dialogos
            f.txt_id_ordem_compra.Text = "14141"
            Sair(f.txt_id_ordem_compra)
            f.cmb_fornecedor.Text = "FORNECEDOR E41"
            Sair(f.cmb_fornecedor)
            f.cmb_frete.Text = "CIF"
            f.bt_salvar.PerformClick()
            f.txt_id_ordem_compra.Text = "14141"
            Sair(f.txt_id_ordem_compra)
        End Using
        Assert.Equal("CIF", f.cmb_frete.Text)
        f.Close()
        Conexao.Execute("delete from ordem_compra_a where id_ordem_compra = '000014141'")
        Conexao.Execute("delete from fornecedor where id_fornecedor = 'E41F'")
    End Sub

    ''' <summary>Picking a family on the product screen puts its surcharges in the boxes as numbers.</summary>
    <Fact>
    Public Sub Familia_Preenche_Outros_Do_Produto()
        Conexao.Execute("delete from familia where id_familia = 'E41'")
        Conexao.Execute("insert into familia (id_familia, descricao_familia, outros) values ('E41', 'FAMILIA E41', 2.5)")
        Menu(Function(m) m.ProdutosToolStripMenuItem)
        Dim f = Forms.frm_cad_produto
        f.cmb_familia.Text = "FAMILIA E41"
        Sair(f.cmb_familia)
        Assert.Equal("2,50", f.txt_mais_outros.Text)
        f.Close()
        Conexao.Execute("delete from familia where id_familia = 'E41'")
    End Sub

    ''' <summary>A city typed on the client screen, in capitals without accents, gets its IBGE code.</summary>
    <Fact>
    Public Sub Cidade_Do_Cliente_Tem_Codigo_Do_Municipio()
        Menu(Function(m) m.CadastroManutençãoDeClienteToolStripMenuItem)
        Dim f = Forms.frm_cad_cliente
        f.cmb_uf.Text = "SP"
        Sair(f.cmb_uf)
        Assert.Equal(645, f.cmb_cidade.Items.Count)
        f.cmb_cidade.Text = "SAO PAULO"
        Sair(f.cmb_cidade)
        Assert.Equal("3550308", f.txt_cod_municipio.Text)
        ' A name found in two states takes the chosen state's code.
        f.cmb_uf.Text = "RS"
        Sair(f.cmb_uf)
        f.cmb_cidade.Text = "ALVORADA"
        Sair(f.cmb_cidade)
        Assert.Equal("4300604", f.txt_cod_municipio.Text)
        f.Close()
    End Sub
End Class
