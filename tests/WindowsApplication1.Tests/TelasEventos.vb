' Exercises event handlers of the purchase order, technical assistance and client screens by
' raising the events a user's actions would, against rows the tests insert under ids built from
' J15 and 9915. Limpeza holds the delete statements for the ids used. The constructor and Dispose
' both run it, so each test starts without rows left by an earlier run and ends by removing its
' own. Rows whose keys are not given in the inserts are read back with Ler before later inserts or
' assertions use them.
Imports System.Windows.Forms

''' <summary>Events of the purchase order, technical assistance and client screens, raised as the program raises them (ids J15, 9915..).</summary>
Public Class TelasEventos
    Inherits Tela

    ''' <summary>
    ''' Each id matches one inserted below. A new insert needs its delete added here, or a rerun
    ''' meets the old row.
    ''' </summary>
    Private Shared ReadOnly Limpeza As String() = {
        "delete from fornecedor where id_fornecedor = 'J15F'", "delete from centro_custo where id_ccusto = '9915'", "delete from produto where id_produto = '991501'",
        "delete from venda_a where id_venda = '991500001'", "delete from venda_b where id_venda = '991500001'",
        "delete from requisicao_compra_a where cod_requisicao = '991501'", "delete from requisicao_compra_b where cod_requisicao = '991501'",
        "delete from ordem_compra_a where id_ordem_compra = '000991501'", "delete from ordem_compra_b where id_produto = '991501'",
        "delete from ordem_servico where id_ordem = '000991501'", "delete from atendimento where id_atendimento = '991501'"}

    ''' <summary>
    ''' xUnit builds a new instance for every test, so this cleanup runs before each one.
    ''' </summary>
    Public Sub New()
        Executa(Limpeza)
    End Sub

    Public Overrides Sub Dispose()
        ' The base is disposed first, then the rows are removed.
        MyBase.Dispose()
        Executa(Limpeza)
    End Sub

    Private Shared Sub Executa(sqls As String())
        For Each s In sqls
            Conexao.Execute(s)
        Next
    End Sub

    ''' <summary>
    ''' A requisition and a sale chosen through the order's two search buttons land in their boxes and list their items;
    ''' the cost centre chosen fills its id; a requisition item becomes the order's item, another is added without a sale
    ''' item; the order saves with the requisition and the sale, and marks the requisition item bought.
    ''' </summary>
    <Fact>
    Public Sub Ordem_De_Compra_Pega_Requisicao_E_Venda_Das_Pesquisas()
        ' Inserts a supplier, a cost centre, a product with valor_base 4, a sale with one item,
        ' and a requisition tied to that sale and marked not bought.
        Executa({"insert into fornecedor (id_fornecedor, razao_social) values ('J15F', 'FORNECEDOR J15')",
                 "insert into centro_custo (id_ccusto, descricao_ccusto) values ('9915', 'CCUSTO J15')",
                 "insert into produto (id_produto, descricao, unidade_medida, valor_base) values ('991501', 'PRODUTO J15', 'UN', 4)",
                 "insert into venda_a (id_venda, razao_social, orc_val, data_venda, id_usuario) values ('991500001', 'CLIENTE J15', 'ven', '2031-01-02', 'ADMIN')",
                 "insert into venda_b (id_venda, descricao_produto) values ('991500001', 'ARMARIO J15')",
                 "insert into requisicao_compra_a (cod_requisicao, id_venda, produto_comprado, data_emissao, data_maxima) values ('991501', '991500001', 'Não', '2031-01-02', '2031-01-09')"})
        ' id_interno is not given in the insert, so it is read back and used as the requisition
        ' item's id_ambiente, linking the item to the sale's item.
        Dim ambiente = CStr(Ler("id_interno", "venda_b where id_venda = '991500001'"))
        Conexao.Execute("insert into requisicao_compra_b (cod_requisicao, id_produto, descricao, quantidade, id_ambiente, produto_comprado) values ('991501', '991501', 'PRODUTO J15', 2, '" & ambiente & "', 'Não')")
        ' The requisition item's own id_interno is read back too. It is what the order's
        ' requisition grid shows and what is typed into txt_id_requisicao later.
        Dim item = CStr(Ler("id_interno", "requisicao_compra_b where cod_requisicao = '991501'"))
        Menu(Function(m) m.CadastroDeOrdemDeCompraToolStripMenuItem)
        Dim f = Forms.frm_cad_ordem_compra
        f.txt_id_ordem_compra.Text = "000991501"
        f.cmb_fornecedor.Text = "FORNECEDOR J15"
        Sair(f.cmb_fornecedor)
        ' Button2 is the requisition search and Button1 further on is the sale search; each choice
        ' is made by double-clicking the row in its search screen.
        f.Button2.PerformClick()
        Escolher(Forms.frm_pesq_requisicao_compra.dbg_requisicoes, "991501", "CellDoubleClick")
        Assert.Equal("991501", f.txt_requisicao_compra.Text)
        ' Cell (0, 0) of the requisition grid holds the item's id_interno.
        Assert.Equal(item, CStr(f.dbg_requisicao(0, 0).Value))
        f.Button1.PerformClick()
        Escolher_Venda("991500001")
        Assert.Equal("991500001", f.txt_id_venda.Text)
        ' Column 1 of the first row of the ambient grid holds the sale item's description.
        Assert.Equal("ARMARIO J15", f.dbg_ambientes(1, 0).Value)
        f.cmb_ccusto.Text = "CCUSTO J15"
        Sair(f.cmb_ccusto)
        Assert.Equal("9915", f.txt_id_ccusto.Text)
        ' Typing the item id must fill the sale item id and the product id, both checked before
        ' the first add.
        f.txt_id_requisicao.Text = item
        Assert.Equal(ambiente, f.txt_id_interno_venda.Text)
        Assert.Equal("991501", f.txt_id_produto.Text)
        f.bt_adicionar_produto.PerformClick()
        ' The second item is chosen by description, with quantity 1 and no requisition item typed.
        f.cmb_descricao_produto.Text = "PRODUTO J15"
        Sair(f.cmb_descricao_produto)
        f.txt_quantidade_unitario.Text = "1"
        Sair(f.txt_quantidade_unitario)
        f.bt_adicionar_produto.PerformClick()
        Using d As New Dialogos
            f.bt_salvar.PerformClick()
            ' Exactly one message is expected, the save confirmation.
            Assert.Equal({"Ordem de compra gravada."}, d.Textos)
        End Using
        Assert.Equal("991501/991500001", Ler("concat(cod_requisicao, '/', id_venda)", "ordem_compra_a where id_ordem_compra = '000991501'"))
        ' 12 is 2 units from the requisition item plus 1 added, each at the product's valor_base
        ' of 4: 2 × 4 + 1 × 4.
        Assert.Equal(12.0, CDbl(Ler("sum(valor_total)", "ordem_compra_b where id_ordem_compra = '000991501'")))
        ' id_interno is numeric, so it is compared without quotes.
        Assert.Equal("Sim", Ler("produto_comprado", "requisicao_compra_b where id_interno = " & item))
        ' The sale's item now carries the order's supplier.
        Assert.Equal("J15F", Ler("id_fornecedor", "venda_b where id_venda = '991500001'"))
    End Sub

    ''' <summary>An order typed in the id box is loaded as the box changes; a click in the search tab's grid loads the order clicked.</summary>
    <Fact>
    Public Sub Assistencia_Carrega_A_Ordem_Pelo_Id_E_Pelo_Clique()
        ' A service order is created open, with today's date as its issue date.
        Conexao.Execute("insert into ordem_servico (id_ordem, razao_social, defeito, status, data_emissao) values ('000991501', 'CLIENTE J15', 'GAVETA J15', 'Aberto', curdate())")
        Menu(Function(m) m.ConfigurarVendaToolStripMenuItem)
        Dim f = Forms.frm_cad_astec
        ' Setting the id box is the only step before the assertion, so the order loads on the text
        ' change.
        f.txt_id_os.Text = "000991501"
        Assert.Equal("GAVETA J15", f.txt_defeito_os.Text)
        ' The box is cleared so the later assertion passes only if the grid click loads the order
        ' again.
        f.txt_defeito_os.Text = ""
        ' Index 1 is the search tab; the grid row is found by the order id in column 0.
        f.grp_ordens_montagem.SelectedIndex = 1
        Dim linha = f.dbg_pesq_os.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells(0).Value = "000991501")
        ' The current cell is moved to the row before the event is raised, as a real click would.
        f.dbg_pesq_os.CurrentCell = linha.Cells(0)
        Evento(f.dbg_pesq_os, "CellContentClick", New DataGridViewCellEventArgs(0, linha.Index))
        ' After the click the screen must be back on TabPage1.
        Assert.Same(f.TabPage1, f.grp_ordens_montagem.SelectedTab)
        Assert.Equal("GAVETA J15", f.txt_defeito_os.Text)
    End Sub

    ''' <summary>The client screen's import opens the service-call search; the call chosen fills the client.</summary>
    <Fact>
    Public Sub Cliente_Importado_Do_Atendimento()
        ' The service call carries name, street, number and district; the client screen is
        ' expected to join street and number as "RUA J15,15".
        Conexao.Execute("insert into atendimento (id_atendimento, id_usuario, nome_cliente, endereco, numero_cliente, bairro, e_mail, status) values ('991501', 'ADMIN', 'CLIENTE J15 ATENDIDO', 'RUA J15', '15', 'BAIRRO J15', 'j15@teste.example', 'Aberto')")
        Menu(Function(m) m.CadastroManutençãoDeClienteToolStripMenuItem)
        Dim f = Forms.frm_cad_cliente
        Evento(f.bt_importar, "Click")
        ' This two-argument Escolher is Tela's, not VendasTela's column-index overload.
        Escolher(Forms.frm_cad_atendimento_pesq.dbg_atendimento, "991501")
        Assert.Equal("CLIENTE J15 ATENDIDO", f.txt_razao_social.Text)
        Assert.Equal("RUA J15,15", f.txt_endereco_entrega.Text)
        Assert.Equal("BAIRRO J15", f.txt_bairro.Text)
    End Sub
End Class
