' Drives the after-sale forms of the application through their buttons and grids, then checks the
' database rows they leave behind. The constructor builds one fixture with a company, an
' assembler, a customer's sale with two items and one stock product. It also keeps the planned
' item's internal id in Item for the tests to reuse. Each test reaches its forms from the menu or
' opens them directly, and reads results back with Valor queries. Dialogos wraps the steps whose
' message boxes are checked through d.Textos.
Imports System.Windows.Forms

''' <summary>After the sale: assembly control and its closing, the delivery receipt.</summary>
Public Class VendasEntrega
    Inherits VendasTela

    ''' <summary>
    ''' Internal id of the planned COZINHA J2 item. Tests use it for the assembly's item, the
    ''' delivery checks and the added cost.
    ''' </summary>
    Private ReadOnly Item As String

    Public Sub New()
        ' The deletes clear every row keyed to this fixture's ids. The inserts build a sale of
        ' 1200 with two items: a planned one (total 1000, deflated 800) and an unplanned one
        ' (200). They also set the company's next assembly and after-sale numbers to 990001, give
        ' the assembler a commission of 5, and stock 10 of a product costing 50.
        MyBase.New({"delete from usuario where id_usuario = 'J2M'", "delete from equipe_montagem where id_equipe = 'J2M'",
                     "delete from empresa where id_empresa = '992'", "delete from venda_a where id_cliente = '990203'",
                     "delete from venda_b where id_cliente = '990203'", "delete from montagem where id_venda = '990000903'",
                     "delete from acompanhamento where id_venda = '990000903'", "delete from pos_venda where id_venda = '990000903'",
                     "delete from produto where id_produto = '990203'", "delete from kardex where id_produto = '990203'", "delete from custo_adicional_venda where id_venda = '990000903'"},
                   "insert into usuario (id_usuario, nome, cargo_ocupacao, comissao) values ('J2M', 'MONTADOR J2', 'Montador', 5)",
                   "insert into equipe_montagem (id_equipe, id_usuario) values ('J2M', 'J2M')",
                   "insert into empresa (id_empresa, razao_social, prox_montagem, prox_pos_venda) values ('992', 'EMPRESA J2', '990001', '990001')",
                   "insert into venda_a (id_venda, id_empresa, orc_val, id_cliente, razao_social, total_geral, data_venda, id_usuario) values ('990000903', '992', 'ven', '990203', 'CLIENTE MONTAGEM J2', 1200, '2031-03-01', 'J2M')",
                   "insert into produto (id_produto, descricao, valor_custo, estoque_b, unidade_medida) values ('990203', 'FERRAGEM J2', 50, 10, 'UN')",
                   "insert into venda_b (id_venda, id_cliente, descricao_produto, quantidade, valor_total, valor_deflacionado, produto_planejado, servico_terminado) values ('990000903', '990203', 'COZINHA J2', 1, 1000, 800, 'Sim', 'Nao'), ('990000903', '990203', 'MESA J2', 1, 200, 200, 'Nao', 'Nao')",
                   "insert into acompanhamento (id_venda, id_empresa, data_lancamento, id_cliente, nome_cliente, programacao_entrega_prev) values ('990000903', '992', '2031-03-01', '990203', 'CLIENTE MONTAGEM J2', '2031-03-10')")
        ' Sets the menu's company to the fixture's company 992, which is the company of the sale
        ' that the day's sales search must list.
        vId_Empresa_Menu = "992"
        ' The venda_b insert gives no id_interno, so the value the database assigned is read back
        ' after the base constructor.
        Item = Valor("select id_interno v from venda_b where descricao_produto = 'COZINHA J2' and id_cliente = '990203'").ToString
    End Sub

    ''' <summary>The assembly of a planned item: refused without the sale, saved with the company's number; found, changed; closed with the assembler's commission, which ends the sale's service; then deleted.</summary>
    <Fact>
    Public Sub Montagem_Grava_Acha_Altera_Baixa_E_Exclui()
        Using d As New Dialogos
            Forms.frm_menu.Show()
            Forms.frm_menu.ControleDeMontagemToolStripMenuItem.PerformClick()
            Dim c = Forms.frm_cad_controle_montagem
            ' Saving with no sale typed must be refused with a message, before any field is
            ' filled.
            c.bt_salvar.PerformClick()
            Assert.Contains("Informe a venda.", d.Textos)
            Digitar(c.txt_id_venda, "990000903")
            Assert.Equal("CLIENTE MONTAGEM J2", c.lbl_cliente.Text)
            Digitar(c.txt_item, Item)
            ' Typing the item fills the room field from the item's description.
            Assert.Equal("COZINHA J2", c.txt_ambiente.Text)
            c.cmb_equipe.Text = "J2M"
            c.bt_salvar.PerformClick()
            ' The number 000990001 comes from the company's next assembly number 990001, padded to
            ' nine digits. The net value 800 is the item's deflated value, not its total of 1000.
            Assert.Equal(800.0, Valor("select valor_liquido v from montagem where id_montagem = '000990001' and item = '" & Item & "'"))
            ' The first pass finds, changes and closes the assembly. The second pass only finds it
            ' again and leaves it loaded, so the delete button below acts on it.
            For Each acao In {"alterar", "excluir"}
                c.bt_pesquisar.PerformClick()
                Dim p = Forms.frm_pesq_montagem
                p.cmb_pesquisa.Text = "id venda"
                p.txt_pesquisa.Text = "990000903"
                p.bt_pesquisar.PerformClick()
                ' The first row is made current before the double-click event is raised, matching
                ' what a user's click would select.
                p.dbg_montagem.CurrentCell = p.dbg_montagem.Rows(0).Cells(0)
                Evento(p.dbg_montagem, "CellContentDoubleClick", New DataGridViewCellEventArgs(0, 0))
                Assert.Equal("000990001", c.txt_id_montagem.Text)
                If acao = "excluir" Then Exit For
                c.txt_ambiente.Text = "COZINHA PLANEJADA J2"
                c.bt_salvar.PerformClick()
                Assert.Equal("COZINHA PLANEJADA J2", Valor("select ambiente v from montagem where id_montagem = '000990001'"))

                Dim b As New frm_baixa_montagem
                b.Show()
                ' The closing form takes the short number 990001 and finds assembly 000990001.
                Digitar(b.txt_id_montagem, "990001")
                Assert.Equal(Item, b.txt_id_interno.Text)
                Digitar(b.cmb_equipe_1, "J2M")
                ' The commission is 5% of the net value: 800 × 5 / 100 = 40, shown with a comma
                ' decimal separator.
                Assert.Equal("40,00", b.txt_valor_comissao.Text)
                b.dt_termino_montagem.Checked = True
                b.bt_baixar.PerformClick()
                b.Close()
                Assert.Equal(40.0, Valor("select comissao v from montagem where id_montagem = '000990001'"))
                ' The sale's only planned item is now assembled, so the whole sale's service is
                ' marked finished.
                Assert.Equal("Sim", Valor("select servico_terminado v from venda_a where id_venda = '990000903'"))
            Next
            c.bt_excluir.PerformClick()
            c.Close()
            Forms.frm_menu.Close()
        End Using
        ' Checked after the Using block ends, so every form has been closed and the delete has
        ' completed.
        Assert.Equal(0, Valor("select count(*) v from montagem where id_venda = '990000903'"))
    End Sub

    ''' <summary>Closing an assembly writes the chosen end date, not the emission date, to the sale's item.</summary>
    <Fact>
    Public Sub Baixa_Da_Montagem_Grava_No_Item_A_Data_De_Termino()
        ' The assembly row is inserted directly with its own number, 000990009, so this test does
        ' not depend on the previous test's save.
        Conexao.Execute("insert into montagem (id_montagem, id_venda, item, nome_cliente, valor_bruto, valor_liquido) values ('000990009', '990000903', '" & Item & "', 'CLIENTE MONTAGEM J2', 1000, 800)")
        Using New Dialogos
            Dim b As New frm_baixa_montagem
            b.Show()
            Digitar(b.txt_id_montagem, "990009")
            Digitar(b.cmb_equipe_1, "J2M")
            ' A date different from the sale's dates is chosen, so the assertion can tell the end
            ' date apart from any date filled in by default.
            b.dt_termino_montagem.Value = #3/20/2031#
            b.dt_termino_montagem.Checked = True
            b.bt_baixar.PerformClick()
            b.Close()
        End Using
        Assert.Equal(#3/20/2031#, Valor("select data_montagem_terminada v from venda_b where id_interno = '" & Item & "'"))
    End Sub

    ''' <summary>The delivery receipt of a sale: the items marked delivered are written so, an unplanned one ends its service, the real delivery date goes to the follow-up.</summary>
    <Fact>
    Public Sub Recibo_De_Entrega_Marca_Os_Itens_Entregues()
        Using d As New Dialogos
            Forms.frm_menu.Show()
            Forms.frm_menu.ReciboDeEntregaDeMercadoriaToolStripMenuItem.PerformClick()
            Dim r = Forms.frm_rel_recibo_entrega
            Digitar(r.txt_id_venda, "990000903")
            ' Only the unplanned MESA J2 row is marked delivered. The planned row is left as
            ' loaded.
            Dim mesa = r.dbg_produtos.Rows.Cast(Of DataGridViewRow).First(Function(l) "MESA J2".Equals(l.Cells("descricao").Value))
            mesa.Cells("entregue").Value = "S"
            r.opt_pela_venda.Checked = True
            r.dt_data_entrega.Value = #3/5/2031#
            r.bt_gerar.PerformClick()
            Assert.True(Forms.frm_rel_recibo_entrega_venda_mostra.Visible)
            Forms.frm_rel_recibo_entrega_venda_mostra.Close()
            Forms.frm_menu.Close()
        End Using
        ' Delivery alone ends the service of the unplanned item.
        Assert.Equal("S/Sim", Valor("select concat(mercadoria_entregue, '/', servico_terminado) v from venda_b where descricao_produto = 'MESA J2' and id_cliente = '990203'"))
        ' The planned item keeps its service open, because it still waits for assembly.
        Assert.Equal("Nao", Valor("select servico_terminado v from venda_b where id_interno = " & Item))
        ' The date chosen on the receipt becomes the follow-up's real delivery date.
        Assert.Equal(#3/5/2031#, Valor("select programacao_entrega_real v from acompanhamento where id_venda = '990000903'"))
    End Sub

    ''' <summary>Typed again, the delivery receipt shows in green the items already marked delivered, and the others as before.</summary>
    <Fact>
    Public Sub Recibo_De_Entrega_Mostra_Em_Verde_Os_Itens_Ja_Entregues()
        ' The delivered mark is written straight to the table, so the grid shows it as soon as the
        ' sale is typed.
        Conexao.Execute("update venda_b set mercadoria_entregue = 'S' where descricao_produto = 'MESA J2' and id_cliente = '990203'")
        Forms.frm_menu.Show()
        Forms.frm_menu.ReciboDeEntregaDeMercadoriaToolStripMenuItem.PerformClick()
        Dim r = Forms.frm_rel_recibo_entrega
        Digitar(r.txt_id_venda, "990000903")
        Dim cor = Function(d As String) r.dbg_produtos.Rows.Cast(Of DataGridViewRow).First(Function(l) d.Equals(l.Cells("descricao").Value)).DefaultCellStyle.ForeColor
        ' A row not yet delivered keeps an unset color, Color.Empty, rather than being given some
        ' other color.
        Assert.Equal({Drawing.Color.Green, Drawing.Color.Empty}, {cor("MESA J2"), cor("COZINHA J2")})
        Forms.frm_menu.Close()
    End Sub

    ''' <summary>The after-sale survey: refused without a sale; a finished sale found by its search, answered and numbered, the sale marked surveyed; typed again it comes back and is changed.</summary>
    <Fact>
    Public Sub Pos_Venda_Grava_Acha_E_Altera()
        ' These two flags are exactly the pair that the search filter below asks for: service
        ' finished and no survey made yet.
        Conexao.Execute("update venda_a set servico_terminado = 'Sim', pos_venda = 'Nao' where id_venda = '990000903'")
        Using d As New Dialogos
            Forms.frm_menu.Show()
            Forms.frm_menu.PósVendaToolStripMenuItem.PerformClick()
            Dim f = Forms.frm_cad_pos_venda
            f.bt_salvar.PerformClick()
            Assert.Contains("Informe a venda.", d.Textos)
            f.bt_pesquisar.PerformClick()
            Dim p = Forms.frm_pesq_pos_fazer
            p.cmb_montagem_terminada.Text = "Sim"
            p.cmb_pos_venda_efetuada.Text = "Nao"
            p.bt_filtrar.PerformClick()
            ' Escolher picks the grid's first row by the sale number and loads that sale into the
            ' survey form.
            Escolher(p.dbg_pos_venda, 0, "990000903")
            Assert.Equal("CLIENTE MONTAGEM J2", f.lbl_cliente.Text)
            f.cmb_ficou_satisfeito.Text = "Sim"
            f.txt_ficou_pendencia.Text = "PUXADOR"
            f.bt_salvar.PerformClick()
            ' The survey number 000990001 comes from the company's next after-sale number 990001.
            Assert.Equal("000990001/Sim", Valor("select concat(id_pos, '/', cmb_ficou_satisfeito) v from pos_venda where id_venda = '990000903'"))
            Assert.Equal("Sim", Valor("select pos_venda v from venda_a where id_venda = '990000903'"))
            Digitar(f.txt_id_venda, "990000903")
            Assert.Equal("PUXADOR", f.txt_ficou_pendencia.Text)
            f.txt_ficou_pendencia.Text = ""
            f.bt_salvar.PerformClick()
            f.Close()
            Forms.frm_menu.Close()
        End Using
        ' A count of 1 shows that the second save changed the survey row instead of adding a new
        ' one. The empty text after the slash shows the cleared field was stored.
        Assert.Equal("1/", Valor("select concat(count(*), '/', max(txt_ficou_pendencia)) v from pos_venda where id_venda = '990000903'"))
    End Sub

    ''' <summary>The sale follow-up search lists the sale's planned dates for the period and marks a stage done next month, after its planned date, late; the day's sales search lists the sale of the menu's company; the sales comparison counts it for its salesperson's range only.</summary>
    <Fact>
    Public Sub Pesquisas_De_Acompanhamento_Venda_Do_Dia_E_Comparativo_Acham_A_Venda()
        Forms.frm_menu.Show()
        Forms.frm_menu.acompanhamentodevenda.PerformClick()
        Dim a = Forms.frm_pesq_acompanhamento_venda
        a.dt_data_inicial.Value = #3/1/2031#
        a.dt_data_final.Value = #3/31/2031#
        ' The planned date is 28 March and the real date is 2 April: done after its plan, in the
        ' following month. The form is already open when this runs, but the filter click below
        ' reads the changed row.
        Conexao.Execute("update acompanhamento set conferencia_medida_prev = '2031-03-28', conferencia_medida_real = '2031-04-02' where id_venda = '990000903'")
        a.bt_filtrar.PerformClick()
        Dim linha = a.dbg_acompanhamento.Rows.Cast(Of DataGridViewRow).First(Function(l) "990000903".Equals(l.Cells(0).Value))
        ' Column 2 joins the customer id and name. Column 14 shows the planned delivery date of 10
        ' March as day/month/year.
        Assert.Equal({"990203-CLIENTE MONTAGEM J2", "10/03/2031"}, {linha.Cells(2).Value, linha.Cells(14).Value})
        Assert.Equal(Drawing.Color.Red, linha.Cells(5).Style.BackColor)
        Forms.frm_menu.PesquisaVendaDoDiaToolStripMenuItem.PerformClick()
        Dim v = Forms.frm_pesq_venda_dia
        v.dt_data_inicial.Value = #3/1/2031#
        v.dt_data_final.Value = #3/1/2031#
        v.bt_pesquisar.PerformClick()
        ' Only the first of March is searched, which is the sale's date. Column 6 shows its total
        ' of 1200.
        Assert.Equal({"990000903", "1200,00"}, {v.dbg_apuracao.Rows(0).Cells(1).Value, v.dbg_apuracao.Rows(0).Cells(6).Value})
        Forms.frm_menu.PesquisToolStripMenuItem.PerformClick()
        Dim c = Forms.frm_pesq_comparativo_venda
        ' Both compared periods cover the same single day, so only the salesperson range can make
        ' the totals differ.
        For Each dt In {c.dt_data_inicial_p1, c.dt_data_final_p1, c.dt_data_inicial_p2, c.dt_data_final_p2}
            dt.Value = #3/1/2031#
        Next
        ' The second period's salesperson range starts at J2N, which sorts after the sale's J2M.
        ' Its total is therefore 0,00, while the first period counts the 1200.
        c.txt_vendedor_inicial_p2.Text = "J2N"
        c.bt_pesquisar.PerformClick()
        Assert.Equal({"1200,00", "0,00"}, {c.txt_total_p1.Text, c.txt_total_p2.Text})
        Forms.frm_menu.Close()
    End Sub

    ''' <summary>An added cost on a sale's item, the product's cost times its quantity: saved with the product taken from stock, found when the sale is typed again, deleted with the stock returned.</summary>
    <Fact>
    Public Sub Custo_Adicional_Grava_Acha_E_Exclui()
        Using d As New Dialogos
            Forms.frm_menu.Show()
            Forms.frm_menu.CustoAdicionalToolStripMenuItem.PerformClick()
            Dim c = Forms.frm_cad_custo_adicional_venda
            Digitar(c.txt_id_venda, "990000903")
            ' Typing the sale shows its total of 1200.
            Assert.Equal("1200,00", c.txt_valor_venda.Text)
            c.txt_id_interno.Text = Item
            c.txt_referente.Text = "FERRAGEM EXTRA"
            Digitar(c.cmb_descricao, "FERRAGEM J2")
            Digitar(c.txt_quantidade, "1")
            c.bt_salvar.PerformClick()
            ' Saving one unit takes it from stock: 10 − 1 = 9.
            Assert.Equal(9.0, Valor("select estoque_b v from produto where id_produto = '990203'"))
            ' The item's cost becomes the product's cost times the quantity: 50 × 1 = 50.
            Assert.Equal(50.0, Valor("select valor_custo v from venda_b where id_interno = " & Item))
            Digitar(c.txt_id_venda, "990000903")
            ' Typing the sale again shows the cost already added as the previous cost.
            Assert.Equal("50,00", c.txt_custo_anterior.Text)
            c.txt_id_interno.Text = Item
            c.dbg_custo_adicional.CurrentCell = c.dbg_custo_adicional.Rows(0).Cells(0)
            ' Double-clicking the saved cost's row deletes it. The assertions after the block
            ' check the effects.
            Evento(c.dbg_custo_adicional, "CellContentDoubleClick", New DataGridViewCellEventArgs(0, 0))
            c.Close()
            Forms.frm_menu.Close()
        End Using
        Assert.Equal(0, Valor("select count(*) v from custo_adicional_venda where id_venda = '990000903'"))
        ' Deleting the cost returns the unit, bringing the stock back to 10, and the sale's added
        ' cost back to 0.
        Assert.Equal(10.0, Valor("select estoque_b v from produto where id_produto = '990203'"))
        Assert.Equal(0.0, Valor("select custo_adicional v from venda_a where id_venda = '990000903'"))
    End Sub
End Class
