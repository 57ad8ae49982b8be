' Tests for the stock registrations: units, families, subfamilies, products and RMAs, with their
' search screens. Most follow one path: type and save, check with Ler, show the search screen and
' pick the row with Escolher, leave the code box so the record loads, change and save, then
' delete. Each test opens its screen through Menu before any SQL, since a login there reopens the
' connection, and each deletes its own rows at the start and at the end.
Imports System.Windows.Forms

''' <summary>Stock registrations (Controle de Estoque menu): save, find through the search screen, change, delete.</summary>
Public Class CadastrosEstoque
    Inherits Tela

    <Fact>
    Public Sub Unidade_De_Medida()
        Menu(Function(m) m.UnidadeDeMedidaToolStripMenuItem)
        Conexao.Execute("delete from um where id_um = 'J1'")
        Dim f = Forms.frm_cad_um
        Using New Dialogos
            f.txt_codigo.Text = "J1"
            Sair(f.txt_codigo)
            ' The description is typed in lower case and found stored in upper case, "CAIXA J1".
            f.txt_descricao.Text = "caixa j1"
            Sair(f.txt_descricao)
            f.bt_salvar.PerformClick()
            Assert.Equal("CAIXA J1", Ler("descricao_um", "um where id_um = 'J1'"))
            Dim p = Forms.frm_pesq_um
            p.Show()
            ' Picking "J1" in the search fills the code box; leaving that box loads the unit, so
            ' its description can be checked.
            Escolher(p.dbg_um, "J1")
            Sair(f.txt_codigo)
            Assert.Equal("CAIXA J1", f.txt_descricao.Text)
            f.txt_descricao.Text = "PACOTE J1"
            f.bt_salvar.PerformClick()
            Assert.Equal("PACOTE J1", Ler("descricao_um", "um where id_um = 'J1'"))
            ' The code is put back in the box before the delete, which then works on that code.
            f.txt_codigo.Text = "J1"
            f.bt_excluir.PerformClick()
        End Using
        Assert.Null(Ler("1", "um where id_um = 'J1'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Familia()
        Menu(Function(m) m.FamíliaDeProdutosToolStripMenuItem)
        Conexao.Execute("delete from familia where descricao_familia like 'FAMILIA J1%'")
        vNome_Formulario = ""
        Dim f = Forms.frm_cad_familia
        Using New Dialogos
            f.txt_descricao.Text = "familia j1"
            Sair(f.txt_descricao)
            f.bt_salvar.PerformClick()
            ' The family's code is made by the program, so it is read back by its description.
            Dim codigo As String = Ler("id_familia", "familia where descricao_familia = 'FAMILIA J1'")
            Dim p = Forms.frm_pesq_familia
            p.Show()
            Escolher(p.dbg_familia, codigo)
            Sair(f.txt_codigo)
            Assert.Equal("FAMILIA J1", f.txt_descricao.Text)
            f.txt_descricao.Text = "FAMILIA J1 B"
            f.bt_salvar.PerformClick()
            Assert.Equal("FAMILIA J1 B", Ler("descricao_familia", "familia where id_familia = '" & codigo & "'"))
            f.txt_codigo.Text = codigo
            f.bt_excluir.PerformClick()
            Assert.Null(Ler("1", "familia where id_familia = '" & codigo & "'"))
        End Using
        f.Close()
    End Sub

    ''' <summary>No menu item opens the subfamily screen: it is shown as the menu shows its screens.</summary>
    <Fact>
    Public Sub Subfamilia()
        Menu()
        Conexao.Execute("delete from subfamilia where descricao_subfamilia like 'SUBFAMILIA J1%'")
        Dim f = Forms.frm_cad_subfamilia
        ' As a child of the menu, the screen is shown as the menu's own items would show it.
        f.MdiParent = Forms.frm_menu
        f.Show()
        Using New Dialogos
            f.txt_descricao.Text = "SUBFAMILIA J1"
            f.bt_salvar.PerformClick()
            Dim codigo As String = Ler("id_subfamilia", "subfamilia where descricao_subfamilia = 'SUBFAMILIA J1'")
            Dim p = Forms.frm_pesq_subfamilia
            p.Show()
            Escolher(p.dbg_subfamilia, codigo)
            Sair(f.txt_codigo)
            Assert.Equal("SUBFAMILIA J1", f.txt_descricao.Text)
            f.txt_descricao.Text = "SUBFAMILIA J1 B"
            f.bt_salvar.PerformClick()
            Assert.Equal("SUBFAMILIA J1 B", Ler("descricao_subfamilia", "subfamilia where id_subfamilia = '" & codigo & "'"))
            f.txt_codigo.Text = codigo
            f.bt_excluir.PerformClick()
            Assert.Null(Ler("1", "subfamilia where id_subfamilia = '" & codigo & "'"))
        End Using
        f.Close()
    End Sub

    ''' <summary>A new product takes the next code and opens its kardex with the initial stock.</summary>
    <Fact>
    Public Sub Produto()
        Menu(Function(m) m.ProdutosToolStripMenuItem)
        Conexao.Execute("delete from kardex where descricao like 'PRODUTO J1%'")
        Conexao.Execute("delete from produto where descricao like 'PRODUTO J1%'")
        Dim f = Forms.frm_cad_produto
        Using New Dialogos
            f.txt_descricao.Text = "produto j1"
            Sair(f.txt_descricao)
            ' The price is typed with a decimal comma, "12,50", and is found in the table as 12.5.
            f.txt_valor_varejo.Text = "12,50"
            Sair(f.txt_valor_varejo)
            f.txt_estoque_a.Text = "3"
            ' The initial stock 3 must start the product's kardex with a row of type INICIO and a
            ' stock of 3.
            f.bt_salvar.PerformClick()
            Dim codigo As String = Ler("id_produto", "produto where descricao = 'PRODUTO J1' and valor_varejo = 12.5")
            Assert.Equal(3.0, CDbl(Ler("estoque_atual", "kardex where id_produto = '" & codigo & "' and tipo_movimento = 'INICIO'")))
            Dim p = Forms.frm_pesq_produto
            p.Show()
            p.txt_pesquisa.Text = "PRODUTO J1"
            Sair(p.txt_pesquisa)
            Escolher(p.dbg_produto, codigo)
            Sair(f.txt_codigo)
            Assert.Equal("12,50", f.txt_valor_varejo.Text)
            f.txt_valor_varejo.Text = "15,00"
            f.bt_salvar.PerformClick()
            Assert.Equal(15.0, CDbl(Ler("valor_varejo", "produto where id_produto = '" & codigo & "'")))
            f.txt_codigo.Text = codigo
            f.bt_excluir.PerformClick()
            Assert.Null(Ler("1", "produto where id_produto = '" & codigo & "'"))
        End Using
        ' The kardex rows of the test products are removed after the product is deleted.
        Conexao.Execute("delete from kardex where descricao like 'PRODUTO J1%'")
        f.Close()
    End Sub

    ''' <summary>With the cost still zero, typing the wholesale and retail prices leaves each margin a number, and the product is saved with its prices.</summary>
    <Fact>
    Public Sub Produto_Com_Custo_Zero_Mantem_A_Margem()
        Menu(Function(m) m.ProdutosToolStripMenuItem)
        Conexao.Execute("delete from kardex where descricao like 'PRODUTO J1%'")
        Conexao.Execute("delete from produto where descricao like 'PRODUTO J1%'")
        Dim f = Forms.frm_cad_produto
        Using New Dialogos
            f.txt_descricao.Text = "produto j1 sem custo"
            Sair(f.txt_descricao)
            f.txt_valor_atacado.Text = "100,00"
            Sair(f.txt_valor_atacado)
            f.txt_valor_varejo.Text = "120,00"
            Sair(f.txt_valor_varejo)
            ' With no cost, each margin box reads "0,00" after the prices are typed.
            Assert.Equal({"0,00", "0,00"}, {f.txt_perc_atacado.Text, f.txt_perc_varejo.Text})
            f.bt_salvar.PerformClick()
        End Using
        ' count(*) is compared as text, so its numeric type from the driver does not matter.
        Assert.Equal("1", Ler("count(*)", "produto where descricao = 'PRODUTO J1 SEM CUSTO' and valor_atacado = 100 and valor_varejo = 120 and perc_atacado = 0").ToString)
        Conexao.Execute("delete from kardex where descricao like 'PRODUTO J1%'")
        Conexao.Execute("delete from produto where descricao like 'PRODUTO J1%'")
        f.Close()
    End Sub

    ''' <summary>A product found by its code shows each of its two measures in its own box.</summary>
    <Fact>
    Public Sub Produto_Mostra_Suas_Duas_Medidas()
        Menu(Function(m) m.ProdutosToolStripMenuItem)
        Conexao.Execute("delete from produto where id_produto = '909871'")
        ' Measures 1.5 and 2.5 are stored with a point and shown as "1,5" and "2,5".
        Conexao.Execute("insert into produto (id_produto, descricao, medida_01, medida_02) values ('909871', 'PRODUTO J1 MEDIDAS', 1.5, 2.5)")
        Dim f = Forms.frm_cad_produto
        f.txt_codigo.Text = "909871"
        Sair(f.txt_codigo)
        Assert.Equal({"1,5", "2,5"}, {f.txt_medida_01.Text, f.txt_medida_02.Text})
        Conexao.Execute("delete from produto where id_produto = '909871'")
        f.Close()
    End Sub

    ''' <summary>A product found after another one shows its own empty NCM and Null last purchase date, not the other product's.</summary>
    <Fact>
    Public Sub Produto_Seguinte_Nao_Mostra_Os_Dados_Do_Anterior()
        Menu(Function(m) m.ProdutosToolStripMenuItem)
        Conexao.Execute("delete from produto where id_produto in ('909874', '909875')")
        ' Product A has an NCM and a purchase date; B has an empty NCM and a Null date, so loading
        ' B after A must clear both boxes.
        Conexao.Execute("insert into produto (id_produto, descricao, ncm, data_ultima_compra) values ('909874', 'PRODUTO J1 A', '94036000', '2024-03-05'), ('909875', 'PRODUTO J1 B', '', null)")
        Dim f = Forms.frm_cad_produto
        f.txt_codigo.Text = "909874"
        Sair(f.txt_codigo)
        ' The stored date is shown as day/month/year.
        Assert.Equal({"94036000", "05/03/2024"}, {f.txt_ncm.Text, f.txt_data_ultima_compra.Text})
        f.txt_codigo.Text = "909875"
        Sair(f.txt_codigo)
        Assert.Equal({"PRODUTO J1 B", "", ""}, {f.txt_descricao.Text, f.txt_ncm.Text, f.txt_data_ultima_compra.Text})
        Conexao.Execute("delete from produto where id_produto in ('909874', '909875')")
        f.Close()
    End Sub

    ''' <summary>A new product takes the code after the highest one, not after the row stored last.</summary>
    <Fact>
    Public Sub Produto_Novo_Nao_Repete_Um_Codigo()
        Menu(Function(m) m.ProdutosToolStripMenuItem)
        Conexao.Execute("delete from kardex where descricao like 'PRODUTO J1%'")
        Conexao.Execute("delete from produto where id_produto in ('909872', '909873') or descricao like 'PRODUTO J1%'")
        ' The higher code 909873 is inserted before 909872, so the row stored last has the lower
        ' code.
        Conexao.Execute("insert into produto (id_produto, descricao) values ('909873', 'PRODUTO J1 ALTO'), ('909872', 'PRODUTO J1 BAIXO')")
        Dim f = Forms.frm_cad_produto
        Using New Dialogos
            f.txt_descricao.Text = "produto j1 novo"
            Sair(f.txt_descricao)
            f.bt_salvar.PerformClick()
        End Using
        ' 909873 still counts one row, so the new product did not reuse it, and its code is above
        ' 909873.
        Assert.Equal("1", Ler("count(*)", "produto where id_produto = '909873'").ToString)
        Assert.Equal("PRODUTO J1 NOVO", Ler("descricao", "produto where id_produto > '909873' and descricao like 'PRODUTO J1%'"))
        Conexao.Execute("delete from kardex where descricao like 'PRODUTO J1%'")
        Conexao.Execute("delete from produto where descricao like 'PRODUTO J1%'")
        f.Close()
    End Sub

    ''' <summary>An RMA of a product to its supplier: opened, found by serial number, noted, resolved (then it can no longer be changed).</summary>
    <Fact>
    Public Sub Rma()
        Menu(Function(m) m.RMAToolStripMenuItem)
        Conexao.Execute("delete from rma where sn = 'SNJ1'")
        Conexao.Execute("delete from produto where id_produto = '909870'")
        Conexao.Execute("delete from fornecedor where id_fornecedor = '909870'")
        Conexao.Execute("insert into produto (id_produto, descricao) values ('909870', 'PRODUTO RMA J1')")
        Conexao.Execute("insert into fornecedor (id_fornecedor, razao_social) values ('909870', 'FORNECEDOR RMA J1')")
        Dim f = Forms.frm_cad_rma
        Using New Dialogos
            f.cmb_produto.Text = "PRODUTO RMA J1"
            Sair(f.cmb_produto)
            f.cmb_fornecedor.Text = "FORNECEDOR RMA J1"
            Sair(f.cmb_fornecedor)
            f.txt_sn.Text = "SNJ1"
            f.txt_defeito.Text = "NAO LIGA"
            f.bt_salvar.PerformClick()
            Assert.Equal("Aberto", Ler("status", "rma where sn = 'SNJ1' and id_produto = '909870' and id_fornecedor = '909870'"))
            Dim p = Forms.frm_pesq_rma
            p.Show()
            p.cmb_pesquisa.Text = "SN"
            p.txt_pesquisa.Text = "SNJ1"
            Sair(p.txt_pesquisa)
            ' The search by SN finds the RMA; the double-click loads it back with its defect.
            Escolher(p.dbg_pesquisa, "SNJ1", "CellContentDoubleClick")
            Assert.Equal("NAO LIGA", f.txt_defeito.Text)
            f.txt_observacao.Text = "ENVIADO"
            f.bt_salvar.PerformClick()
            Assert.Equal("ENVIADO", Ler("observacao", "rma where sn = 'SNJ1'"))
            ' The internal id is put in the box and Atualizar_Form_RMA loads the RMA before each
            ' step.
            f.txt_id.Text = Ler("id_interno", "rma where sn = 'SNJ1'").ToString
            f.Atualizar_Form_RMA()
            ' bt_excluir does not remove the RMA: it marks it "Resolvido".
            f.bt_excluir.PerformClick()
            Assert.Equal("Resolvido", Ler("status", "rma where sn = 'SNJ1'"))
            f.txt_id.Text = Ler("id_interno", "rma where sn = 'SNJ1'").ToString
            f.Atualizar_Form_RMA()
            ' Once the resolved RMA is loaded again, the save button is disabled.
            Assert.False(f.bt_salvar.Enabled)
        End Using
        Conexao.Execute("delete from rma where sn = 'SNJ1'")
        Conexao.Execute("delete from produto where id_produto = '909870'")
        Conexao.Execute("delete from fornecedor where id_fornecedor = '909870'")
        f.Close()
    End Sub

    ''' <summary>After a loaded RMA is cleared, the next one typed is saved as a new RMA and the loaded one keeps its note.</summary>
    <Fact>
    Public Sub Rma_Limpa_E_Grava_Outra()
        Menu(Function(m) m.RMAToolStripMenuItem)
        Conexao.Execute("delete from rma where sn in ('SNJ1A', 'SNJ1B')")
        Conexao.Execute("delete from produto where id_produto = '909870'")
        Conexao.Execute("delete from fornecedor where id_fornecedor = '909870'")
        Conexao.Execute("insert into produto (id_produto, descricao) values ('909870', 'PRODUTO RMA J1')")
        Conexao.Execute("insert into fornecedor (id_fornecedor, razao_social) values ('909870', 'FORNECEDOR RMA J1')")
        ' The first RMA is put straight into the table with the note "PRIMEIRA", then loaded and
        ' cleared before the second is typed.
        Conexao.Execute("insert into rma (data_cadastro, id_produto, descricao_produto, sn, id_fornecedor, razao_social, defeito, status, observacao) values (curdate(), '909870', 'PRODUTO RMA J1', 'SNJ1A', '909870', 'FORNECEDOR RMA J1', 'NAO LIGA', 'Aberto', 'PRIMEIRA')")
        Dim f = Forms.frm_cad_rma
        Using New Dialogos
            f.txt_id.Text = Ler("id_interno", "rma where sn = 'SNJ1A'").ToString
            f.Atualizar_Form_RMA()
            f.bt_limpar.PerformClick()
            f.cmb_produto.Text = "PRODUTO RMA J1"
            Sair(f.cmb_produto)
            f.cmb_fornecedor.Text = "FORNECEDOR RMA J1"
            Sair(f.cmb_fornecedor)
            f.txt_sn.Text = "SNJ1B"
            f.txt_defeito.Text = "SEM IMAGEM"
            f.txt_observacao.Text = "SEGUNDA"
            f.bt_salvar.PerformClick()
        End Using
        ' Each RMA keeps its own note, so the save after clearing made a new RMA instead of
        ' changing the loaded one.
        Assert.Equal("PRIMEIRA", Ler("observacao", "rma where sn = 'SNJ1A'"))
        Assert.Equal("SEGUNDA", Ler("observacao", "rma where sn = 'SNJ1B'"))
        Conexao.Execute("delete from rma where sn in ('SNJ1A', 'SNJ1B')")
        Conexao.Execute("delete from produto where id_produto = '909870'")
        Conexao.Execute("delete from fornecedor where id_fornecedor = '909870'")
        f.Close()
    End Sub

    ''' <summary>In the RMA search, a text typed before a filter is chosen asks for the filter instead of failing.</summary>
    <Fact>
    Public Sub Rma_Pesquisa_Sem_Filtro_Pede_O_Filtro()
        Menu()
        Dim p = Forms.frm_pesq_rma
        Using d As New Dialogos
            p.Show()
            ' No filter is chosen in cmb_pesquisa before the search box is left, so the screen
            ' asks for one.
            p.txt_pesquisa.Text = "SNJ1"
            Sair(p.txt_pesquisa)
            Assert.Contains("Escolha uma opção para consulta.", d.Textos)
        End Using
        ' No rows besides the new-row placeholder means no search ran.
        Assert.Equal(0, p.dbg_pesquisa.Rows.Cast(Of DataGridViewRow).Count(Function(l) Not l.IsNewRow))
        p.Close()
    End Sub

    ''' <summary>The RMA search shows each field of the RMA found under its own column.</summary>
    <Fact>
    Public Sub Rma_Pesquisa_Mostra_Cada_Campo_Na_Sua_Coluna()
        Menu()
        Conexao.Execute("delete from rma where sn = 'SNJ1C'")
        ' This RMA has no supplier, so only the columns checked below need values.
        Conexao.Execute("insert into rma (data_cadastro, id_produto, descricao_produto, sn, defeito, status, observacao) values (curdate(), '909870', 'PRODUTO RMA J1', 'SNJ1C', 'NAO LIGA', 'Aberto', 'NOTA J1')")
        Dim p = Forms.frm_pesq_rma
        p.Show()
        p.cmb_pesquisa.Text = "SN"
        p.txt_pesquisa.Text = "SNJ1C"
        Sair(p.txt_pesquisa)
        Dim linha = p.dbg_pesquisa.Rows(0)
        ' Each cell is read by its column name and joined with "" so that a Null cell compares as
        ' an empty string.
        Assert.Equal({"NAO LIGA", "Aberto", "NOTA J1", Ler("id_interno", "rma where sn = 'SNJ1C'").ToString}, {linha.Cells("defeito").Value & "", linha.Cells("status").Value & "", linha.Cells("observacao").Value & "", linha.Cells("id_interno").Value & ""})
        Conexao.Execute("delete from rma where sn = 'SNJ1C'")
        p.Close()
    End Sub
End Class
