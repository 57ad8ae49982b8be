' Tests the sale screen "Vender" and the screens around it, on rows each test class puts in
' through VendasTela. VendasTela's constructor sets vUsuario to ADMIN and runs the cleanup
' deletes, then the data inserts. Dispose runs the same deletes again, so rows under the test ids
' are removed even when a test fails. Its helpers pick a grid row by raising the user's
' double-click, reach a private control by name, and read one value back through a query whose
' column is aliased v. Vendas builds its client, payment, product and company rows in its
' constructor. Most tests open Vender through Pedido or Venda_Da_Empresa, act through buttons and
' check the rows written.
Imports System.Windows.Forms

''' <summary>What the sales and service tests share: their rows put in and taken out again, a grid's row picked, one value read back.</summary>
Public MustInherit Class VendasTela
    Inherits Tela

    ''' <summary>
    ''' Kept so Dispose can run the same deletes the constructor ran.
    ''' </summary>
    Private ReadOnly Limpeza() As String

    ''' <summary>
    ''' The deletes run before the inserts, so rows left by an earlier run cannot collide with them;
    ''' dados may be empty.
    ''' </summary>
    Protected Sub New(limpeza() As String, ParamArray dados() As String)
        vUsuario = "ADMIN"
        Me.Limpeza = limpeza
        ' Concat keeps the order: all of limpeza first, then all of dados.
        For Each s In limpeza.Concat(dados)
            Conexao.Execute(s)
        Next
    End Sub

    Public Overrides Sub Dispose()
        ' The base is disposed before the rows are removed.
        MyBase.Dispose()
        For Each s In Limpeza
            Conexao.Execute(s)
        Next
    End Sub

    ''' <summary>A control the form keeps private, by its name.</summary>
    Protected Shared Function Ctl(f As Form, nome As String) As Object
        ' Find also searches nested controls (True), and indexing 0 throws when no control has
        ' that name. The result is an Object, so callers such as Ctl(f,
        ' "bt_salvar").PerformClick() call it late-bound.
        Return f.Controls.Find(nome, True)(0)
    End Function

    ''' <summary>Double-clicks the grid's row whose cell in the column holds the value, as the user picks it.</summary>
    Protected Shared Sub Escolher(g As DataGridView, coluna As Integer, valor As String, Optional evento As String = "CellContentDoubleClick")
        ' Appending "" turns a Nothing cell into "", so an empty cell matches only an empty valor.
        ' First throws if no row matches, and only the first matching row is used.
        Dim linha = g.Rows.Cast(Of DataGridViewRow).First(Function(l) valor = l.Cells(coluna).Value & "").Index
        ' The current cell moves to column 0 of that row before the event, as a user's click would
        ' select it.
        g.CurrentCell = g.Rows(linha).Cells(0)
        ' CellMouseDoubleClick needs mouse arguments, built here as a left-button double click (2
        ' clicks) on column 0. Every other event name gets plain cell arguments for column 0.
        Cadastros.Evento(g, evento, If(evento = "CellMouseDoubleClick", New DataGridViewCellMouseEventArgs(0, linha, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)), New DataGridViewCellEventArgs(0, linha)))
    End Sub

    ''' <summary>Column v of the query's first row.</summary>
    Protected Shared Function Valor(sql As String) As Object
        TB = New ADODB.Recordset
        TB.Open(sql, Conexao, 2, 3)
        ' A query with no rows gives Nothing; otherwise the result is the field named v of the
        ' first row. So every query must alias its column as v, for example select total_geral v.
        Valor = If(TB.EOF, Nothing, TB.Fields("v").Value)
        TB.Close()
    End Function
End Class

''' <summary>Sales from the menu's "Vender" (frm_cad_vendas): quote, sale and its exclusion, discounts, cheques, wedding list, and their searches.</summary>
Public Class Vendas
    Inherits VendasTela

    Public Sub New()
        ' Cleanup runs both by id and by client 990201, so sales, titles, follow-ups, cheques and
        ' lists created for that client go whatever numbers they got. CP J2 ENTRADA differs from
        ' CP J2 3X only in primeira_parcela_cp, 0 against 30. The last three updates have no
        ' company filter. Every company gets a limit of 10 for desconto_01 to desconto_04, and
        ' prox_orcamento and prox_venda get 990001 only where they are empty.
        MyBase.New({"delete from usuario where id_usuario = 'J2V'", "delete from centro_custo where id_ccusto = '9902'",
                     "delete from cliente where id_cliente = '990201'", "delete from forma_pagamento where id_fp = '9902'",
                     "delete from financeira where codigo = '9902'", "delete from condicao_pagamento where id_cp = '9902'", "delete from condicao_pagamento where id_cp = '9903'",
                     "delete from produto where id_produto = '990201'", "delete from venda_a where id_cliente = '990201'",
                     "delete from venda_b where id_cliente = '990201'", "delete from ct_rec where id_cliente = '990201'",
                     "delete from acompanhamento where id_cliente = '990201'", "delete from kardex where id_produto = '990201'",
                     "delete from fornecedor where id_fornecedor = '9902'", "delete from cheque_pre_recebido where id_cliente = '990201'",
                     "delete from casamento_a where id_cliente = '990201'", "delete from casamento_b where id_cliente = '990201'", "delete from empresa where id_empresa = '992'"},
                   "insert into usuario (id_usuario, nome, cargo_ocupacao) values ('J2V', 'VENDEDOR J2', 'Vendedor')",
                   "insert into centro_custo (id_ccusto, descricao_ccusto) values ('9902', 'CCUSTO J2')",
                   "insert into cliente (id_cliente, razao_social, status_cliente, endereco, numero, bairro, cidade, uf, limite_cobranca) values ('990201', 'CLIENTE J2', 'Ativo', 'RUA J2', '1', 'CENTRO', 'SAO PAULO', 'SP', 5000)",
                   "insert into forma_pagamento (id_fp, descricao_fp, movimenta_financeiro) values ('9902', 'FP J2', 'Sim')",
                   "insert into financeira (codigo, nome) values ('9902', 'FIN J2')",
                   "insert into condicao_pagamento (id_cp, descricao_cp, nome, quantidade_parcela_cp, intervalo_cp, primeira_parcela_cp, coeficiente_cp) values ('9902', 'CP J2 3X', 'FIN J2', '3', '30', '30', 1)",
                   "insert into condicao_pagamento (id_cp, descricao_cp, nome, quantidade_parcela_cp, intervalo_cp, primeira_parcela_cp, coeficiente_cp) values ('9903', 'CP J2 ENTRADA', 'FIN J2', '3', '30', '0', 1)",
                   "insert into produto (id_produto, descricao, valor_varejo, valor_custo, estoque_b, unidade_medida) values ('990201', 'PRODUTO J2', 100, 0, 10, 'UN')",
                   "insert into fornecedor (id_fornecedor, razao_social) values ('9902', 'FORNECEDOR J2')",
                   "insert into empresa (id_empresa, razao_social) values ('992', 'EMPRESA J2')",
                   "update empresa set desconto_01 = 10, desconto_02 = 10, desconto_03 = 10, desconto_04 = 10",
                   "update empresa set prox_orcamento = '990001' where prox_orcamento = ''",
                   "update empresa set prox_venda = '990001' where prox_venda = ''")
    End Sub

    ''' <summary>Opens "Vender" from the menu and fills an order of two units of the product.</summary>
    Private Function Pedido() As frm_cad_vendas
        ' Two units of PRODUTO J2 at valor_varejo 100 give the 200,00 checked next.
        Pedido = Pedido_Em_Vender("VENDEDOR J2", "CCUSTO J2", "CLIENTE J2", "FP J2", "FIN J2", "CP J2 3X", "PRODUTO J2", "2")
        Assert.Equal("200,00", Pedido.txt_total.Text)
    End Function

    ''' <summary>A quote: its line changed through the grid, saved, found by the search screen, picked there into the screen and saved as the sale.</summary>
    <Fact>
    Public Sub Orcamento_Altera_O_Item_Grava_E_A_Pesquisa_O_Reabre_Para_A_Venda()
        Using d As New Dialogos
            Dim f = Pedido()
            Dim orc As String = f.txt_id_orcamento.Text
            ' The first line's cell 1 is double-clicked to load it for change. After quantity 3
            ' and the add, the total is 3 × 100 = 300,00, and the sum of 3 below shows the line
            ' was replaced, not added.
            f.dbg_produto.CurrentCell = f.dbg_produto.Rows(0).Cells(1)
            Evento(f.dbg_produto, "CellContentDoubleClick", New DataGridViewCellEventArgs(1, 0))
            Digitar(f.txt_quantidade, "3")
            f.bt_adicionar_produto.PerformClick()
            Assert.Equal("300,00", f.txt_total.Text)
            f.opt_orcamento.Checked = True
            ' bt_salvar is private to the form, so it is reached through Ctl.
            Ctl(f, "bt_salvar").PerformClick()
            Assert.Equal(300.0, Valor("select total_geral v from venda_a where orc_val = 'orc' and id_orcamento = '" & orc & "'"))
            Assert.Equal(3.0, Valor("select sum(quantidade) v from venda_b where id_orcamento = '" & orc & "'"))
            f.bt_pesquisar.PerformClick()
            Dim p = Forms.frm_cad_vendas_pesq
            p.cmb_procurar_por.Text = "Orçamento"
            p.txt_pesquisa.Text = orc
            p.bt_pesquisar.PerformClick()
            Assert.Equal("990201-CLIENTE J2", p.dbg_pesquisa.Rows(0).Cells(2).Value)
            ' The quote is picked by its id in column 0 with a mouse double-click, which loads it
            ' back into the sale screen.
            Escolher(p.dbg_pesquisa, 0, orc, "CellMouseDoubleClick")
            Assert.Equal({"CLIENTE J2", "PRODUTO J2", "300,00"}, {f.cmb_cliente.Text, f.dbg_produto.Rows(0).Cells(3).Value, f.txt_total.Text})
            f.opt_venda.Checked = True
            Ctl(f, "bt_salvar").PerformClick()
            ' Saving with opt_venda checked must give the quote exactly one venda_a row with
            ' orc_val 'ven' and a non-empty id_venda.
            Assert.Equal(1, Valor("select count(*) v from venda_a where orc_val = 'ven' and id_venda <> '' and id_orcamento = '" & orc & "'"))
            f.Close()
            Forms.frm_menu.Close()
        End Using
    End Sub

    ''' <summary>A sale: refused before anything is written while its condition lacks the down payment; numbered, its instalments in receivables, its stock taken; the search finds it; an unknown number excludes nothing; excluding it returns it to a quote and the stock.</summary>
    <Fact>
    Public Sub Venda_Grava_Titulos_E_Estoque_E_A_Exclusao_Devolve()
        Dim venda As String
        Using d As New Dialogos
            Dim f = Pedido()
            Dim orc As String = f.txt_id_orcamento.Text
            ' CP J2 ENTRADA has first instalment 0. The save with it must write nothing, shown by
            ' the stock still at 10.
            Digitar(f.cmb_cp, "CP J2 ENTRADA")
            f.opt_venda.Checked = True
            Ctl(f, "bt_salvar").PerformClick()
            Assert.Equal(10.0, Valor("select estoque_b v from produto where id_produto = '990201'"))
            Digitar(f.cmb_cp, "CP J2 3X")
            ' With CP J2 3X the save goes through: 200 split in 3 gives three titles of 66.67, and
            ' stock falls from 10 to 8.
            Ctl(f, "bt_salvar").PerformClick()
            venda = Valor("select id_venda v from venda_a where orc_val = 'ven' and id_orcamento = '" & orc & "'")
            Assert.Equal(3, Valor("select count(*) v from ct_rec where id_titulo = '" & venda & "' and valor_total = 66.67"))
            Assert.Equal(8.0, Valor("select estoque_b v from produto where id_produto = '990201'"))
            f.bt_pesquisar.PerformClick()
            Dim p = Forms.frm_cad_vendas_pesq
            p.cmb_procurar_por.Text = "Venda"
            p.txt_pesquisa.Text = venda
            p.bt_pesquisar.PerformClick()
            Assert.Equal("990201-CLIENTE J2", p.dbg_pesquisa.Rows(0).Cells(2).Value)
            p.Close()
            f.Close()
            Forms.frm_menu.ExcluirVendaToolStripMenuItem.PerformClick()
            Dim x = Forms.frm_cad_excluir_venda
            x.txt_usuario.Text = "ADMIN"
            x.txt_senha.Text = "admin"
            x.bt_ok.PerformClick()
            Digitar(x.txt_id_venda, venda)
            ' An unknown number typed over the real one and then excluded must change nothing; the
            ' sale's items still carry 'ven'.
            Digitar(x.txt_id_venda, "999999999")
            x.bt_excluir.PerformClick()
            Assert.Equal("ven", Valor("select min(orc_val) v from venda_b where id_orcamento = '" & orc & "'"))
            Digitar(x.txt_id_venda, venda)
            ' Retyping the real number loads the sale, whose total 200,00 is checked before the
            ' exclusion.
            Assert.Equal("200,00", x.txt_total.Text)
            x.txt_motivo.Text = "DESISTIU"
            x.bt_excluir.PerformClick()
            x.Close()
            Forms.frm_menu.Close()
        End Using
        ' After the exclusion the sale is a quote again, the client's titles are gone and the two
        ' units are back in stock, 10.
        Assert.Equal("orc", Valor("select orc_val v from venda_a where id_venda = '" & venda & "'"))
        Assert.Equal(0, Valor("select count(*) v from ct_rec where id_cliente = '990201'"))
        Assert.Equal(10.0, Valor("select estoque_b v from produto where id_produto = '990201'"))
    End Sub

    ''' <summary>A sale found again by the search screen (shown read-only), its finance company left again (which lets it be saved) and saved again: its stock, stock card and the client's open balance move once, at the first save.</summary>
    <Fact>
    Public Sub Venda_Reaberta_E_Gravada_De_Novo_Move_Estoque_E_Saldo_Uma_Vez()
        Dim venda As String
        Using d As New Dialogos
            Dim f = Pedido()
            Dim orc As String = f.txt_id_orcamento.Text
            f.opt_venda.Checked = True
            Ctl(f, "bt_salvar").PerformClick()
            venda = Valor("select id_venda v from venda_a where orc_val = 'ven' and id_orcamento = '" & orc & "'")
            ' After the first save the stock is 10 − 2 = 8 and the client's open balance is 200.
            Assert.Equal({8.0, 200.0}, {Valor("select estoque_b v from produto where id_produto = '990201'"), Valor("select valor_aberto v from cliente where id_cliente = '990201'")})
            f.bt_pesquisar.PerformClick()
            Dim p = Forms.frm_cad_vendas_pesq
            p.cmb_procurar_por.Text = "Venda"
            p.txt_pesquisa.Text = venda
            p.bt_pesquisar.PerformClick()
            Escolher(p.dbg_pesquisa, 0, orc, "CellMouseDoubleClick")
            Assert.Equal({venda, "200,00"}, {f.txt_id_venda.Text, f.txt_total.Text})
            ' Reopened from the search, the sale is read-only: bt_salvar is disabled.
            Assert.False(Ctl(f, "bt_salvar").Enabled)
            ' Choosing the finance company again is what enables the save.
            Digitar(f.cmb_financeira, "FIN J2")
            f.opt_venda.Checked = True
            Ctl(f, "bt_salvar").PerformClick()
            f.Close()
            Forms.frm_menu.Close()
        End Using
        ' After the second save the figures are unchanged: 3 titles, stock 8, one stock-card row
        ' and balance 200, not 6, 6, 2 and 400.
        Assert.Equal(3, Valor("select count(*) v from ct_rec where id_titulo = '" & venda & "'"))
        Assert.Equal(8.0, Valor("select estoque_b v from produto where id_produto = '990201'"))
        Assert.Equal(1, Valor("select count(*) v from kardex where id_produto = '990201' and id_documento = '" & venda & "'"))
        Assert.Equal(200.0, Valor("select valor_aberto v from cliente where id_cliente = '990201'"))
    End Sub

    ''' <summary>A client's name and an observation with an apostrophe: the quote saved with them as typed, reopened by the search screen and saved as the sale, its instalments and follow-up under the same name.</summary>
    <Fact>
    Public Sub Apostrofo_No_Cliente_E_Na_Observacao_Gravado_No_Orcamento_E_Na_Venda()
        ' The doubled quote is SQL escaping in this statement; the stored name is CLIENTE D'AVILA.
        Conexao.Execute("update cliente set razao_social = 'CLIENTE D''AVILA' where id_cliente = '990201'")
        Dim venda As String
        Using d As New Dialogos
            Dim f = Pedido_Em_Vender("VENDEDOR J2", "CCUSTO J2", "CLIENTE D'AVILA", "FP J2", "FIN J2", "CP J2 3X", "PRODUTO J2", "2")
            Dim orc As String = f.txt_id_orcamento.Text
            f.txt_observacao.Text = "PORTA D'AGUA"
            f.opt_orcamento.Checked = True
            Ctl(f, "bt_salvar").PerformClick()
            ' Both fields are read back exactly as typed, apostrophes included.
            Assert.Equal("CLIENTE D'AVILA|PORTA D'AGUA", Valor("select concat(razao_social, '|', observacao) v from venda_a where orc_val = 'orc' and id_orcamento = '" & orc & "'"))
            f.bt_pesquisar.PerformClick()
            Dim p = Forms.frm_cad_vendas_pesq
            p.cmb_procurar_por.Text = "Orçamento"
            p.txt_pesquisa.Text = orc
            p.bt_pesquisar.PerformClick()
            Escolher(p.dbg_pesquisa, 0, orc, "CellMouseDoubleClick")
            ' The observation is set again after the reload, before the sale save.
            f.txt_observacao.Text = "PORTA D'AGUA"
            f.opt_venda.Checked = True
            Ctl(f, "bt_salvar").PerformClick()
            venda = Valor("select id_venda v from venda_a where orc_val = 'ven' and id_orcamento = '" & orc & "'")
            f.Close()
            Forms.frm_menu.Close()
        End Using
        Assert.Equal("CLIENTE D'AVILA|PORTA D'AGUA", Valor("select concat(razao_social, '|', observacao) v from venda_a where id_venda = '" & venda & "'"))
        ' The three titles and the follow-up row must both carry the name with its apostrophe.
        Assert.Equal(3, Valor("select count(*) v from ct_rec where id_titulo = '" & venda & "' and razao_social = 'CLIENTE D''AVILA'"))
        Assert.Equal(1, Valor("select count(*) v from acompanhamento where id_venda = '" & venda & "' and nome_cliente = 'CLIENTE D''AVILA'"))
    End Sub

    ''' <summary>A sale of the menu's company (as the agenda's sales screen writes it) with two open instalments; "Vender" opened with its number typed in the sale box.</summary>
    Private Function Venda_Da_Empresa() As frm_cad_vendas
        ' The menu's company is set to 992, the company the sale below is written under.
        vId_Empresa_Menu = "992"
        vRazao_Empresa_Menu = "EMPRESA J2"
        ' total_geral of 300 matches the two instalments of 150 inserted next.
        Conexao.Execute("insert into venda_a (id_venda, id_orcamento, id_empresa, orc_val, id_cliente, razao_social, total_geral) values ('990000901', '990000901', '992', 'ven', '990201', 'CLIENTE J2', 300)")
        For i = 1 To 2
            ' '00' & i and '2031-0' & i give parcels 001 and 002, due 2031-01-10 and 2031-02-10;
            ' the built strings keep this shape only for i up to 9.
            Conexao.Execute("insert into ct_rec (id_titulo, id_parcela, id_empresa, id_cliente, razao_social, status, valor_principal, valor_total, data_vencimento) values ('990000901', '00" & i & "', '992', '990201', 'CLIENTE J2', 'Aberto', 150, 150, '2031-0" & i & "-10')")
        Next
        Forms.frm_menu.Show()
        Forms.frm_menu.VenderToolStripMenuItem.PerformClick()
        Venda_Da_Empresa = Forms.frm_cad_vendas
        ' Typing the number into the sale-search box loads that sale into the screen.
        Digitar(Venda_Da_Empresa.txt_id_venda_pesq, "990000901")
    End Function

    ''' <summary>The commission discounts of a sale: one above the company's limit is refused with the program's message, the rest saved.</summary>
    <Fact>
    Public Sub Descontos_Acima_Do_Limite_Recusados_E_Os_Demais_Gravados()
        Using d As New Dialogos
            Dim f = Venda_Da_Empresa()
            ' Button7 opens the discounts form for the loaded sale.
            f.Button7.PerformClick()
            Dim x = Forms.frm_cad_descontos_venda
            ' 15 is above the limit of 10 the constructor set for desconto_01 in every company.
            Digitar(x.txt_desconto_01, "15")
            x.bt_salvar_descontos.PerformClick()
            Assert.Contains("Valor do desconto 01 não permitido.", d.Textos)
            Digitar(x.txt_desconto_01, "5")
            ' The constructor set no limit for desconto_05; "2,5" is stored as 2.50.
            Digitar(x.txt_desconto_05, "2,5")
            x.bt_salvar_descontos.PerformClick()
            ' The form must be hidden once the save passes.
            Assert.False(x.Visible)
            f.Close()
            Forms.frm_menu.Close()
        End Using
        Assert.Equal("5/2.50", Valor("select concat(desconto_01, '/', desconto_05) v from venda_a where id_venda = '990000901'"))
    End Sub

    ''' <summary>Cheques for a sale's instalments: numbered from the first cheque, saved; a cheque found by account and number, its supplier changed.</summary>
    <Fact>
    Public Sub Cheques_Da_Venda_Gravados_Achados_E_Alterados()
        Using d As New Dialogos
            Dim f = Venda_Da_Empresa()
            ' Button9 opens the cheques form.
            f.Button9.PerformClick()
            Dim c = Forms.frm_cad_cheques_venda
            Digitar(c.txt_id_venda, "990000901")
            ' Typing the sale lists its two instalments, and row 1 is parcel 002.
            Assert.Equal("002", c.dbg_cheque.Rows(1).Cells(1).Value)
            c.txt_banco.Text = "341"
            c.txt_agencia.Text = "0001"
            c.txt_conta_corrente.Text = "J2-99"
            ' Cheques 100 to 101 give one cheque per instalment, two for two, stored six digits
            ' wide.
            Digitar(c.txt_cheque_inicial, "100")
            Digitar(c.txt_cheque_final, "101")
            c.Button22.PerformClick()
            c.Close()
            ' group_concat ordered by pre_para puts the earlier instalment's 000100 first.
            Assert.Equal("000100,000101", Valor("select group_concat(cheque_numero order by pre_para) v from cheque_pre_recebido where conta_corrente = 'J2-99' and valor_cheque = 150"))
            f.Button9.PerformClick()
            c = Forms.frm_cad_cheques_venda
            c.txt_conta_corrente.Text = "J2-99"
            ' Account and cheque 101 load that cheque, whose value 150,00 is checked before its
            ' supplier is changed.
            Digitar(c.txt_cheque_inicial, "101")
            Assert.Equal("150,00", c.txt_valor.Text)
            Digitar(c.cmb_nome_fornecedor, "FORNECEDOR J2")
            ' After Button3 the cheque's id_fornecedor is expected to be 9902.
            c.Button3.PerformClick()
            c.Close()
            f.Close()
            Forms.frm_menu.Close()
        End Using
        Assert.Equal("9902", Valor("select id_fornecedor v from cheque_pre_recebido where conta_corrente = 'J2-99' and cheque_numero = '000101'"))
    End Sub

    ''' <summary>A wedding list: the groom and a product put on it, saved and shown for printing; found by the search screen, loaded by its number, its date changed, then deleted.</summary>
    <Fact>
    Public Sub Lista_De_Casamento_Grava_Acha_Altera_E_Exclui()
        Using d As New Dialogos
            Forms.frm_menu.Show()
            Forms.frm_menu.ListaDeCasamentoToolStripMenuItem.PerformClick()
            Dim l = Forms.frm_cad_lista_casamento
            ' A first bt_salvar click comes before any field is filled.
            l.bt_salvar.PerformClick()
            Digitar(l.cmb_nome_noivo, "CLIENTE J2")
            l.txt_nome_noiva.Text = "NOIVA J2"
            Digitar(l.Cmb_Produto, "PRODUTO J2")
            Digitar(l.Txt_Quantidade, "2")
            ' Button1 puts the product line on the list; 2 × 100 gives the 200.00 checked below.
            l.Button1.PerformClick()
            l.bt_salvar.PerformClick()
            ' Saving shows the list's report viewer, which is closed here.
            Assert.True(Forms.frm_rel_lista_casamento_mostra.Visible)
            Forms.frm_rel_lista_casamento_mostra.Close()
            Dim id As String = Valor("select id_casamento v from casamento_a where id_cliente = '990201'")
            Assert.Equal("2/200.00", Valor("select concat(quantidade, '/', valor_total) v from casamento_b where id_casamento = '" & id & "'"))
            Forms.frm_pesq_casamento.Show()
            Forms.frm_pesq_casamento.cmb_pesquisa.Text = "Noiva"
            Forms.frm_pesq_casamento.txt_pesquisa.Text = "NOIVA J2"
            Forms.frm_pesq_casamento.Button1.PerformClick()
            Assert.Equal(id, Forms.frm_pesq_casamento.dbg_casamentos.Rows(0).Cells(0).Value)
            Forms.frm_pesq_casamento.Close()
            ' Typing the id loads the list, as the bride's name shows.
            Digitar(l.txt_id_lista, id)
            Assert.Equal("NOIVA J2", l.txt_nome_noiva.Text)
            ' bt_alterar is clicked once before and once after the date change; the viewer appears
            ' again and is closed.
            l.bt_alterar.PerformClick()
            l.dt_data_casamento.Value = #6/14/2031#
            l.bt_alterar.PerformClick()
            Forms.frm_rel_lista_casamento_mostra.Close()
            Assert.Equal(#6/14/2031#, Valor("select data_casamento v from casamento_a where id_casamento = '" & id & "'"))
            ' There is still one item row, so the change did not duplicate the list's items.
            Assert.Equal(1, Valor("select count(*) v from casamento_b where id_casamento = '" & id & "'"))
            Digitar(l.txt_id_lista, id)
            l.bt_excluir.PerformClick()
            l.Close()
            Forms.frm_menu.Close()
        End Using
        ' Checked after the Using ends: the deletion removed the list.
        Assert.Equal(0, Valor("select count(*) v from casamento_a where id_cliente = '990201'"))
    End Sub

    ''' <summary>The wedding-list search run with no search type chosen (as after F6 clears it) leaves the list as it is.</summary>
    <Fact>
    Public Sub Pesquisa_De_Casamento_Sem_Tipo_Mantem_A_Lista()
        Dim p = Forms.frm_pesq_casamento
        p.Show()
        ' cmb_pesquisa stays empty, so the row count before and after the search must match.
        Dim linhas As Integer = p.dbg_casamentos.Rows.Count
        p.Button1.PerformClick()
        Assert.Equal(linhas, p.dbg_casamentos.Rows.Count)
        p.Close()
    End Sub

    ''' <summary>The management screen's "Finalizado" button marks the sale opened there finished and leaves its service state alone.</summary>
    <Fact>
    Public Sub Gerenciamento_Finalizado_Marca_A_Venda_Finalizada()
        ' Both flags start at 'Nao'. The row falls under the cleanup's delete for client 990201.
        Conexao.Execute("insert into venda_a (id_venda, id_empresa, orc_val, id_cliente, razao_social, total_geral, data_venda, finalizado, servico_terminado) values ('990000991', '001', 'ven', '990201', 'CLIENTE J2', 500, curdate(), 'Nao', 'Nao')")
        Using New Dialogos
            Dim g = Forms.frm_pesq_gerenciamento_venda
            g.Show()
            g.txt_venda_inicial.Text = "990000991"
            g.txt_venda_final.Text = "990000991"
            g.btn_pesquisar.PerformClick()
            ' The sale is selected by a content click on column 0 of its row.
            Escolher(g.dbg_venda, 0, "990000991", "CellContentClick")
            g.bt_finalizado.PerformClick()
            ' Only finalizado changes, giving "Sim Nao".
            Assert.Equal("Sim Nao", Valor("select concat(finalizado, ' ', servico_terminado) v from venda_a where id_venda = '990000991'"))
            g.Close()
        End Using
    End Sub
End Class
