Imports System.Windows.Forms

''' <summary>The sales agenda that opens at login for a salesperson, and its sales screen (frm_cad_vender).</summary>
Public Class VendasAgenda
    Inherits VendasTela

    Private ReadOnly Empresa001 As Boolean

    Public Sub New()
        MyBase.New({"delete from usuario where id_usuario in ('J2G', 'J2M')", "delete from empresa where id_empresa = '992'", "delete from cliente where id_cliente = '990204'",
                     "delete from produto where id_produto = '990204'", "delete from familia where id_familia = '9902'", "delete from centro_custo where id_ccusto = '9903'", "delete from forma_pagamento where id_fp = '9903'",
                     "delete from financeira where codigo = '9903'", "delete from condicao_pagamento where id_cp in ('9903', '9904')", "delete from historico_atendimento where id_atendimento in (select id_atendimento from atendimento where id_cliente = '990204')", "delete from rastreio_atendimento where id_atendimento in (select id_atendimento from atendimento where id_cliente = '990204')",
                     "delete from atendimento where id_atendimento = '990390' or id_cliente = '990204'", "delete from venda_a where id_cliente = '990204'", "delete from venda_b where id_cliente = '990204'",
                     "delete from ct_rec where id_cliente = '990204'", "delete from acompanhamento where id_cliente = '990204'", "delete from kardex where id_produto = '990204'",
                     "delete from anotacao where anotacao = 'LIGAR PARA O CLIENTE J2'", "delete from parcelamento where formapgto = 'EMPRESA 001 J2'", "delete from controle_indicador where id_cliente_1 = '990204'", "delete from conta_corrente_fabrica where id_venda like '99000090_'"},
                   "insert into usuario (id_usuario, nome, senha, acesso_sistema, carregar_gerenciamento, cargo, cargo_ocupacao, funcionario_ativo, id_empresa_acesso, nome_empresa_acesso) values ('J2G', 'VENDEDORA J2', 'j2', 'Sim', 'Venda', 'Vendedor', 'Gerente', 'Sim', '992', 'EMPRESA J2')",
                   "insert into empresa (id_empresa, razao_social, prox_orcamento, prox_venda, alterar_coeficiente) values ('992', 'EMPRESA J2', '990001', '990001', 'Sim')",
                   "insert into cliente (id_cliente, razao_social, status_cliente, endereco, numero, bairro, cidade, uf, telefone_1, e_mail) values ('990204', 'CLIENTE AGENDA J2', 'Ativo', 'RUA J2', '9', 'CENTRO', 'SAO PAULO', 'SP', '1133335555', 'agenda@teste.example')",
                   "insert into familia (id_familia, descricao_familia) values ('9902', 'FAMILIA J2')",
                   "insert into centro_custo (id_ccusto, descricao_ccusto) values ('9903', 'CCUSTO AGENDA J2')",
                   "insert into produto (id_produto, descricao, valor_varejo, valor_custo, estoque_b, unidade_medida, familia, produto_planejado) values ('990204', 'ARMARIO J2', 1000, 0, 5, 'UN', '9902', 'Nao')",
                   "insert into forma_pagamento (id_fp, descricao_fp, movimenta_financeiro) values ('9903', 'FP AGENDA J2', 'Sim')",
                   "insert into financeira (codigo, nome) values ('9903', 'FIN AGENDA J2')",
                   "insert into condicao_pagamento (id_cp, descricao_cp, nome, quantidade_parcela_cp, intervalo_cp, primeira_parcela_cp, coeficiente_cp) values ('9903', 'CP AGENDA J2 2X', 'FIN AGENDA J2', '2', '30', '30', 1)",
                   "insert into atendimento (id_atendimento, id_usuario, nome_vendedor, id_cliente, nome_cliente, status, data_emissao, data_medicao, data_apresentacao, data_previsao_fechamento, id_empresa, razao_social_empresa, descricao) values ('990390', 'J2G', 'VENDEDORA J2', '990204', 'CLIENTE AGENDA J2', 'Aberto', curdate(), curdate(), curdate(), '2031-06-30', '992', 'EMPRESA J2', 'COZINHA')")
        Empresa001 = Valor("select count(*) v from empresa where id_empresa = '001'") = 0
        If Empresa001 Then Conexao.Execute("insert into empresa (id_empresa, razao_social) values ('001', 'EMPRESA 001 J2')")
    End Sub

    ''' <summary>A company 001 besides the salesperson's 992 (made for the test when the database has none): the sales screen reads the settings of the menu's company.</summary>
    Public Overrides Sub Dispose()
        MyBase.Dispose()
        If Empresa001 Then Conexao.Execute("delete from empresa where id_empresa = '001' and razao_social = 'EMPRESA 001 J2'")
    End Sub

    ''' <summary>The salesperson logs in (the sales screen reconnects through the login's host).</summary>
    Private Sub Entrar()
        Forms.frm_acesso.Show()
        Forms.frm_acesso.txt_usuario.Text = "J2G"
        Forms.frm_acesso.txt_senha.Text = "j2"
        Forms.frm_acesso.bt_ok.PerformClick()
    End Sub

    ''' <summary>Login of a salesperson opens her agenda; its visit opens the sales screen with its closing date and the settings of the menu's company; a quote of one product saved for the company of the visit, found by the quotes search and sold in two instalments, leaving alone the items and instalments that company 001 keeps under the same quote number; the sale found by the agenda's search (a dialog), then again by the sales screen's.</summary>
    <Fact>
    Public Sub Agenda_Abre_O_Atendimento_E_Vender_Grava_Orcamento_E_Venda()
        Using d As New Dialogos
            Entrar()
            Dim ag = Forms.frm_agenda
            Assert.True(ag.Visible)
            Escolher(ag.dbg_agenda, 0, "990390")
            Dim v = Forms.frm_cad_vender
            v.SelectNextControl(v.TXT_ID_ATENDIMENTO, True, True, True, True)
            Assert.Equal("CLIENTE AGENDA J2", v.CMB_NOME_CLIENTE.Text)
            Assert.Equal(#6/30/2031#, v.DT_DATA_FECHAMENTO.Value.Date)
            Assert.True(v.TXT_COEFICIENTE.Enabled)
            v.CMB_STATUS.Text = "orc"
            Digitar(v.CMB_NOME_PRODUTO, "ARMARIO J2")
            Digitar(v.TXT_QUANTIDADE, "1")
            v.BT_CADASTRAR_PRODUTO.PerformClick()
            v.BT_SALVAR.PerformClick()
            Dim orc As String = Valor("select id_orcamento v from venda_a where orc_val = 'orc' and id_cliente = '990204' and id_empresa = '992' and total_geral = 1000")
            v.bt_pesq_orcamento.PerformClick()
            Escolher(Forms.frm_cad_vendas_pesq.dbg_pesquisa, 0, orc, "CellMouseDoubleClick")
            v.SelectNextControl(v.TXT_ID_ORCAMENTO, True, True, True, True)
            Assert.Equal({"1000,00", "ARMARIO J2"}, {v.TXT_TOTAL_GERAL.Text, v.DBG_PRODUTOS.Rows(0).Cells(1).Value})

            Conexao.Execute("insert into venda_b (id_orcamento, id_empresa, id_cliente, descricao_produto) values ('" & orc & "', '001', '990204', 'ITEM DA EMPRESA 001 J2')")
            Conexao.Execute("insert into parcelamento (id_orcamento, id_empresa, id_parcela, formapgto) values ('" & orc & "', '001', '001', 'EMPRESA 001 J2')")
            v.CMB_STATUS.Text = "ven"
            Salvar_Venda(v)
            Dim venda As String = Valor("select id_venda v from venda_a where orc_val = 'ven' and id_orcamento = '" & orc & "'")
            Assert.Equal(2, Valor("select count(*) v from ct_rec where id_titulo = '" & venda & "' and valor_total = 500"))
            Assert.Equal("ITEM DA EMPRESA 001 J2/EMPRESA 001 J2", Valor("select concat(b.descricao_produto, '/', p.formapgto) v from venda_b b, parcelamento p where b.id_orcamento = '" & orc & "' and b.id_empresa = '001' and p.id_orcamento = b.id_orcamento and p.id_empresa = '001'"))
            ag.BeginInvoke(New MethodInvoker(Sub() Escolher_Venda(venda)))
            ag.Button3.PerformClick()
            Assert.Equal(venda, ag.Txt_Id_Venda.Text)
            v.bt_pesq_venda.PerformClick()
            Escolher(Forms.frm_cad_vendas_pesq.dbg_pesquisa, 1, venda, "CellMouseDoubleClick")
            v.SelectNextControl(v.TXT_ID_VENDA, True, True, True, True)
            Assert.Equal({"CLIENTE AGENDA J2", "1000,00"}, {v.CMB_NOME_CLIENTE.Text, v.TXT_TOTAL_GERAL.Text})
            v.Close()
            ag.Close()
            Forms.frm_menu.Close()
            Forms.frm_acesso.Close()
        End Using
    End Sub

    ''' <summary>The sales screen's sale saved with the cost centre, payment, finance company, two instalments without boleto and the delivery address.</summary>
    Private Shared Sub Salvar_Venda(v As frm_cad_vender, Optional endereco As String = "RUA J2, 9 - CENTRO")
        v.CMB_NOME_CCUSTO.SelectedItem = "CCUSTO AGENDA J2"
        v.CMB_NOME_FORMA_PAGAMENTO.SelectedItem = "FP AGENDA J2"
        Digitar(v.CMB_NOME_FINANCEIRA, "FIN AGENDA J2")
        Digitar(v.CMB_NOME_CONDICAO_PAGAMENTO, "CP AGENDA J2 2X")
        Ctl(v, "cmb_emitir_boleto").Text = "Nao"
        v.TXT_ENDERECO_ENTREGA.Text = endereco
        v.BT_SALVAR.PerformClick()
    End Sub

    ''' <summary>Logs in, opens the agenda's visit on the sales screen and adds one ARMARIO J2 to it under the status given.</summary>
    Private Function Vender_Armario(status As String) As frm_cad_vender
        Entrar()
        Escolher(Forms.frm_agenda.dbg_agenda, 0, "990390")
        Dim v = Forms.frm_cad_vender
        v.SelectNextControl(v.TXT_ID_ATENDIMENTO, True, True, True, True)
        v.CMB_STATUS.Text = status
        Digitar(v.CMB_NOME_PRODUTO, "ARMARIO J2")
        Digitar(v.TXT_QUANTIDADE, "1")
        v.BT_CADASTRAR_PRODUTO.PerformClick()
        Return v
    End Function

    ''' <summary>Closes the sales screen, the agenda, the menu and the login.</summary>
    Private Shared Sub Fechar(v As frm_cad_vender)
        v.Close()
        Forms.frm_agenda.Close()
        Forms.frm_menu.Close()
        Forms.frm_acesso.Close()
    End Sub

    ''' <summary>A sale on a condition with a down payment whose down-payment box the salesperson empties and leaves: the save asks for the down payment and writes no sale.</summary>
    <Fact>
    Public Sub Venda_Com_Entrada_Vazia_Pede_A_Entrada()
        Conexao.Execute("insert into condicao_pagamento (id_cp, descricao_cp, nome, quantidade_parcela_cp, intervalo_cp, primeira_parcela_cp, coeficiente_cp) values ('9904', 'CP AGENDA J2 ENTRADA', 'FIN AGENDA J2', '2', '30', '0', 1)")
        Using d As New Dialogos
            Entrar()
            Escolher(Forms.frm_agenda.dbg_agenda, 0, "990390")
            Dim v = Forms.frm_cad_vender
            v.SelectNextControl(v.TXT_ID_ATENDIMENTO, True, True, True, True)
            v.CMB_STATUS.Text = "ven"
            Digitar(v.CMB_NOME_PRODUTO, "ARMARIO J2")
            Digitar(v.TXT_QUANTIDADE, "1")
            v.BT_CADASTRAR_PRODUTO.PerformClick()
            v.CMB_NOME_CCUSTO.SelectedItem = "CCUSTO AGENDA J2"
            v.CMB_NOME_FORMA_PAGAMENTO.SelectedItem = "FP AGENDA J2"
            Digitar(v.CMB_NOME_FINANCEIRA, "FIN AGENDA J2")
            Digitar(v.CMB_NOME_CONDICAO_PAGAMENTO, "CP AGENDA J2 ENTRADA")
            Ctl(v, "cmb_emitir_boleto").Text = "Nao"
            v.TXT_ENDERECO_ENTREGA.Text = "RUA J2, 9 - CENTRO"
            v.TXT_VALOR_ENTRADA.Text = ""
            Evento(v.TXT_VALOR_ENTRADA, "LostFocus")
            v.BT_SALVAR.PerformClick()
            Assert.Contains("Campo de entrada não pode ser vazio.", d.Textos)
            v.Close()
            Forms.frm_agenda.Close()
            Forms.frm_menu.Close()
            Forms.frm_acesso.Close()
        End Using
        Assert.Equal(0, Valor("select count(*) v from venda_a where orc_val = 'ven' and id_cliente = '990204'"))
    End Sub

    ''' <summary>A visit saved in Atendimento for the menu's company shows on the salesperson's agenda, opens the sales screen and, sold there, ends closed.</summary>
    <Fact>
    Public Sub Atendimento_Vendido_Pela_Agenda_Fica_Fechado()
        Using d As New Dialogos
            Entrar()
            Forms.frm_menu.AtendimentoToolStripMenuItem.PerformClick()
            Dim a = Forms.frm_cad_atendimento
            Digitar(a.cmb_usuario, "VENDEDORA J2")
            Digitar(a.cmb_nome_cliente, "CLIENTE AGENDA J2")
            a.cmb_como_conheceu.Text = "Outdoor"
            a.txt_descricao_ambiente.Text = "SALA"
            Digitar(a.cmb_perspectiva, "5000")
            a.txt_celular_01.Text = "11999990000"
            a.bt_salvar.PerformClick()
            Forms.frm_cad_atendimento_mostra.Close()
            a.Close()
            Dim id As String = Valor("select id_atendimento v from atendimento where id_cliente = '990204' and descricao = 'SALA'")
            Forms.frm_agenda.Button1.PerformClick()
            Escolher(Forms.frm_agenda.dbg_agenda, 0, id)
            Dim v = Forms.frm_cad_vender
            v.SelectNextControl(v.TXT_ID_ATENDIMENTO, True, True, True, True)
            v.CMB_STATUS.Text = "ven"
            Digitar(v.CMB_NOME_PRODUTO, "ARMARIO J2")
            Digitar(v.TXT_QUANTIDADE, "1")
            v.BT_CADASTRAR_PRODUTO.PerformClick()
            Salvar_Venda(v)
            v.Close()
            Forms.frm_agenda.Close()
            Forms.frm_menu.Close()
            Forms.frm_acesso.Close()
            Assert.Equal("Fechado", Valor("select status v from atendimento where id_atendimento = '" & id & "'"))
        End Using
    End Sub

    ''' <summary>The management screen that the menu opens for an administrative user: a sale found by its number, its contract marked done; a note saved to the pending ones and resolved.</summary>
    <Fact>
    Public Sub Gerenciamento_Marca_O_Contrato_E_Resolve_A_Anotacao()
        Conexao.Execute("insert into venda_a (id_venda, id_empresa, orc_val, id_cliente, razao_social, total_geral, data_venda, contrato_ok) values ('990000904', '992', 'ven', '990204', 'CLIENTE AGENDA J2', 500, curdate(), 'Nao')")
        vTipo_Agenda = "Administrativo"
        Using d As New Dialogos
            Forms.frm_menu.Show()
            Dim g = Forms.frm_pesq_gerenciamento_venda
            g.txt_venda_inicial.Text = "990000904"
            g.txt_venda_final.Text = "990000904"
            g.btn_pesquisar.PerformClick()
            Assert.Equal(1, g.dbg_venda.Rows.Cast(Of DataGridViewRow).Count(Function(l) "990000904" = l.Cells(0).Value & ""))
            Escolher(g.dbg_venda, 0, "990000904", "CellContentClick")
            g.bt_contrato_ok.PerformClick()
            Assert.Equal("Sim", Valor("select contrato_ok v from venda_a where id_venda = '990000904'"))
            g.TabControl1.SelectedTab = g.TabPage9
            g.txt_descricao_observacao.Text = "LIGAR PARA O CLIENTE J2"
            g.bt_salvar_anotacao.PerformClick()
            Dim id As String = Valor("select id_interno v from anotacao where anotacao = 'LIGAR PARA O CLIENTE J2' and resolvido = 'Nao'").ToString
            Escolher(g.dbg_anotacao, 4, id, "CellContentClick")
            g.bt_excluir_anotacao.PerformClick()
            Assert.DoesNotContain(g.dbg_anotacao.Rows.Cast(Of DataGridViewRow), Function(l) id = l.Cells(4).Value & "")
            Assert.Equal("Sim", Valor("select resolvido v from anotacao where id_interno = " & id))
            g.Close()
            Forms.frm_menu.Close()
        End Using
    End Sub

    ''' <summary>The pending finance list of the management screen, no sale opened there: the sale double-clicked has its cheque flag toggled and its own tracking record dated as released.</summary>
    <Fact>
    Public Sub Gerenciamento_Libera_O_Financeiro_Da_Venda_Clicada()
        Conexao.Execute("insert into venda_a (id_venda, id_empresa, orc_val, id_cliente, razao_social, total_geral, data_venda, cheque_pre_recebido) values ('990000906', '992', 'ven', '990204', 'CLIENTE AGENDA J2', 500, curdate(), 'Nao')")
        Conexao.Execute("insert into acompanhamento (id_venda, id_cliente) values ('990000906', '990204')")
        Using d As New Dialogos
            Dim g = Forms.frm_pesq_gerenciamento_venda
            g.Show()
            g.TabControl1.SelectedTab = g.TabPage12
            Escolher(g.dbg_financeiro_pendente, 0, "990000906")
            Assert.Equal("Sim", Valor("select cheque_pre_recebido v from venda_a where id_venda = '990000906'"))
            Assert.Equal(Format(Today, "yyyy-MM-dd"), Valor("select date_format(liberacao_financeira_real, '%Y-%m-%d') v from acompanhamento where id_venda = '990000906'") & "")
            g.Close()
        End Using
    End Sub

    ''' <summary>The credits of a client on the management screen: each status total adds its own rows' credits, here 100 + 20 and 50 of status 1.</summary>
    <Fact>
    Public Sub Gerenciamento_Soma_Os_Creditos_Do_Cliente_Por_Status()
        Conexao.Execute("insert into controle_indicador (id_cliente_1, razao_social_1, tipo_indicador, status, valor_credito, valor_credito_terceiro) values ('990204', 'CLIENTE AGENDA J2', 'C', '1', 100, 20), ('990204', 'CLIENTE AGENDA J2', 'C', '1', 50, 0)")
        Using d As New Dialogos
            Dim g = Forms.frm_pesq_gerenciamento_venda
            g.Show()
            g.TabControl1.SelectedTab = g.TabPage14
            g.cmb_cliente_credito.Text = "CLIENTE AGENDA J2"
            Sair(g.cmb_cliente_credito)
            g.bt_pesquisar.PerformClick()
            Assert.Equal(2, g.dbg_creditos.Rows.Cast(Of DataGridViewRow).Count(Function(l) "990204" = l.Cells(3).Value & ""))
            Assert.Equal(Format(170, "currency"), g.lbl_valor3.Text)
            Assert.Equal(Format(170, "currency"), g.lbl_valor5.Text)
            g.Close()
        End Using
    End Sub

    ''' <summary>The second of two sales found on the management screen, opened and posted to the factory account: that sale is flagged paid and its store recorded, the first sale is left alone.</summary>
    <Fact>
    Public Sub Gerenciamento_Lanca_Na_Conta_Da_Fabrica_A_Venda_Aberta()
        Conexao.Execute("insert into venda_a (id_venda, id_empresa, orc_val, id_cliente, razao_social, total_geral, data_venda, pedido_pago) values ('990000907', '001', 'ven', '990204', 'CLIENTE AGENDA J2', 500, curdate(), 'Nao'), ('990000908', '992', 'ven', '990204', 'CLIENTE AGENDA J2', 300, curdate(), 'Nao')")
        Conexao.Execute("insert into venda_b (id_venda, id_cliente, descricao_produto, id_familia, valor_custo, valor_total) values ('990000908', '990204', 'ARMARIO J2', '9902', 300, 300)")
        Using d As New Dialogos
            Dim g = Forms.frm_pesq_gerenciamento_venda
            g.Show()
            g.txt_venda_inicial.Text = "990000907"
            g.txt_venda_final.Text = "990000908"
            g.btn_pesquisar.PerformClick()
            Escolher(g.dbg_venda, 0, "990000908", "CellContentClick")
            g.Button16.PerformClick()
            Assert.Equal("Sim", Valor("select pedido_pago v from venda_a where id_venda = '990000908'"))
            Assert.Equal("Nao", Valor("select pedido_pago v from venda_a where id_venda = '990000907'"))
            Assert.Equal("992", Valor("select id_loja v from conta_corrente_fabrica where id_venda = '990000908'"))
            g.Close()
        End Using
    End Sub

    ''' <summary>The items of a sale opened on the management screen saved with a cost that is no number in the first one: that item keeps its stored cost, the next item takes its new cost, and the user is told.</summary>
    <Fact>
    Public Sub Gerenciamento_Custo_Nao_Numerico_Nao_Grava_O_Produto()
        Conexao.Execute("insert into venda_a (id_venda, id_empresa, orc_val, id_cliente, razao_social, total_geral, data_venda) values ('990000909', '992', 'ven', '990204', 'CLIENTE AGENDA J2', 500, curdate())")
        Conexao.Execute("insert into venda_b (id_venda, id_cliente, descricao_produto, id_familia, valor_custo, valor_total) values ('990000909', '990204', 'ARMARIO J2', '9902', 300, 300), ('990000909', '990204', 'GAVETEIRO J2', '9902', 200, 200)")
        Using d As New Dialogos
            Dim g = Forms.frm_pesq_gerenciamento_venda
            g.Show()
            g.txt_venda_inicial.Text = "990000909"
            g.txt_venda_final.Text = "990000909"
            g.btn_pesquisar.PerformClick()
            Escolher(g.dbg_venda, 0, "990000909", "CellContentClick")
            g.dbg_venda_b.Rows.Cast(Of DataGridViewRow).First(Function(l) "ARMARIO J2" = l.Cells(2).Value & "").Cells(4).Value = "3OO,00"
            g.dbg_venda_b.Rows.Cast(Of DataGridViewRow).First(Function(l) "GAVETEIRO J2" = l.Cells(2).Value & "").Cells(4).Value = "250,00"
            g.bt_salva_geral.PerformClick()
            Assert.Equal(300.0, CDbl(Valor("select valor_custo v from venda_b where id_venda = '990000909' and descricao_produto = 'ARMARIO J2'")))
            Assert.Equal(250.0, CDbl(Valor("select valor_custo v from venda_b where id_venda = '990000909' and descricao_produto = 'GAVETEIRO J2'")))
            Assert.Contains("Nem todos os produtos da venda foram gravados. Verifique os valores.", d.Textos)
            g.Close()
        End Using
    End Sub

    ''' <summary>The management screen's room id box left holding text that is no number: no room is found and the screen goes on.</summary>
    <Fact>
    Public Sub Gerenciamento_Ambiente_Nao_Numerico_Nao_Acha_Ambiente()
        Using New Dialogos
            Dim g = Forms.frm_pesq_gerenciamento_venda
            g.Show()
            g.txt_ambiente.Text = ""
            g.txt_id_ambiente.Text = "A1"
            Sair(g.txt_id_ambiente)
            Assert.Equal("", g.txt_ambiente.Text)
            g.Close()
        End Using
    End Sub

    ''' <summary>The supplier of a sold product changed as the management screen opens it: a name that no supplier has is refused, and the product keeps its supplier.</summary>
    <Fact>
    Public Sub Ajustar_Fornecedor_Com_Nome_Desconhecido_Nao_Grava()
        Conexao.Execute("insert into venda_b (id_venda, id_cliente, descricao_produto, id_familia) values ('990000905', '990204', 'ARMARIO J2', '9901')")
        Dim id As String = Valor("select id_interno v from venda_b where id_venda = '990000905'").ToString
        Using d As New Dialogos
            Dim f = Forms.FrmVendaAjustarFornecedor
            f.Show()
            f.lbl_id_interno.Text = id
            Digitar(f.cmb_fornecedor, "FAMILIA J2")
            Assert.Equal("9902", f.txt_fornecedor.Text)
            Digitar(f.cmb_fornecedor, "FAMILIA SEM CADASTRO J2")
            f.Button1.PerformClick()
            Assert.Equal("9901", Valor("select id_familia v from venda_b where id_interno = " & id))
        End Using
    End Sub

    ''' <summary>A new visit registered on the sales screen for the salesperson chosen by name, then marked lost with its reason and a line in its history.</summary>
    <Fact>
    Public Sub Vender_Registra_Atendimento_E_O_Marca_Perdido()
        Using d As New Dialogos
            Entrar()
            Forms.frm_agenda.Close()
            Dim v = Forms.frm_cad_vender
            v.MdiParent = Forms.frm_menu
            v.Show()
            v.CMB_STATUS.Text = "ate"
            Digitar(v.CMB_NOME_VENDEDOR, "VENDEDORA J2")
            Assert.Equal("J2G", v.TXT_ID_VENDEDOR.Text)
            Digitar(v.CMB_NOME_CLIENTE, "CLIENTE AGENDA J2")
            v.TXT_AMBIENTES.Text = "DORMITORIO"
            v.BT_SALVAR.PerformClick()
            Dim id As String = Valor("select id_atendimento v from atendimento where id_cliente = '990204' and descricao = 'DORMITORIO' and id_usuario = 'J2G' and status = 'Aberto'")
            Forms.frm_cad_atendimento_mostra.Close()
            Digitar(v.TXT_ID_ATENDIMENTO, id)
            Assert.Equal("CLIENTE AGENDA J2", v.CMB_NOME_CLIENTE.Text)
            v.cmb_perdido.Text = "PRECO"
            v.TXT_PERDIDO.Text = "ACHOU CARO"
            v.BT_CADASTRAR_PERDIDO.PerformClick()
            v.Close()
            Forms.frm_menu.Close()
            Forms.frm_acesso.Close()
            Assert.Equal("Perdido/ACHOU CARO", Valor("select concat(status, '/', motivo_fechamento) v from atendimento where id_atendimento = '" & id & "'"))
            Assert.Equal(1, Valor("select count(*) v from historico_atendimento where id_atendimento = '" & id & "' and comentario = 'Venda perdida'"))
        End Using
    End Sub

    ''' <summary>The sales screen's reference: the client's phone typed there and left twice stays as typed and finds the client's open visit.</summary>
    <Fact>
    Public Sub Vender_Referencia_Fica_Como_Digitada_E_Acha_O_Atendimento_Aberto()
        Conexao.Execute("update atendimento set telefone_01 = '1133335555' where id_atendimento = '990390'")
        Using d As New Dialogos
            Entrar()
            Forms.frm_agenda.Close()
            Dim v = Forms.frm_cad_vender
            v.MdiParent = Forms.frm_menu
            v.Show()
            Digitar(v.CMB_NOME_CLIENTE, "CLIENTE AGENDA J2")
            Digitar(v.TXT_REFERENCIA, "1133335555")
            Sair(v.TXT_REFERENCIA)
            Assert.Equal("1133335555", v.TXT_REFERENCIA.Text)
            Assert.Contains("Esta referência já possui atendimento em aberto com o vendedor de código: VENDEDORA J2", d.Textos)
            v.Close()
            Forms.frm_menu.Close()
            Forms.frm_acesso.Close()
        End Using
    End Sub

    ''' <summary>With the visit's data required, a visit saved with F2 from the emptied expected-spend box asks for the value and saves nothing.</summary>
    <Fact>
    Public Sub Vender_Atendimento_Sem_Perspectiva_Pede_O_Valor()
        Conexao.Execute("update empresa set obrigatorio_dados_ate = 'Sim' where id_empresa = '992'")
        Using d As New Dialogos
            Entrar()
            Forms.frm_agenda.Close()
            Dim v = Forms.frm_cad_vender
            v.MdiParent = Forms.frm_menu
            v.Show()
            v.CMB_STATUS.Text = "ate"
            Digitar(v.CMB_NOME_VENDEDOR, "VENDEDORA J2")
            Digitar(v.CMB_NOME_CLIENTE, "CLIENTE AGENDA J2")
            v.CMB_MARKETING.Text = "Outdoor"
            v.TXT_AMBIENTES.Text = "QUARTO"
            v.TXT_PERSPECTIVA_VENDA.Focus()
            v.TXT_PERSPECTIVA_VENDA.Text = ""
            Evento(v, "KeyDown", New KeyEventArgs(Keys.F2))
            Assert.Contains("Informe quanto o cliente pretende gastar. Esse valor pode ser simbólico na primeira vez.", d.Textos)
            Assert.Equal(0, Valor("select count(*) v from atendimento where id_cliente = '990204' and descricao = 'QUARTO'"))
            v.Close()
            Forms.frm_menu.Close()
            Forms.frm_acesso.Close()
        End Using
    End Sub

    ''' <summary>A sale whose client name, observation, delivery address, product name and product description carry an apostrophe, saved by the sales screen, keeps each text as typed; the stock card gets the product's line.</summary>
    <Fact>
    Public Sub Venda_Com_Apostrofo_Grava_Os_Textos_Como_Digitados()
        Conexao.Execute("update cliente set razao_social = 'CLIENTE D''AGENDA J2' where id_cliente = '990204'")
        Conexao.Execute("update atendimento set nome_cliente = 'CLIENTE D''AGENDA J2' where id_atendimento = '990390'")
        Conexao.Execute("update produto set descricao = 'ARMARIO D''OESTE J2' where id_produto = '990204'")
        Using d As New Dialogos
            Entrar()
            Escolher(Forms.frm_agenda.dbg_agenda, 0, "990390")
            Dim v = Forms.frm_cad_vender
            v.SelectNextControl(v.TXT_ID_ATENDIMENTO, True, True, True, True)
            Assert.Equal("CLIENTE D'AGENDA J2", v.CMB_NOME_CLIENTE.Text)
            v.CMB_STATUS.Text = "ven"
            Digitar(v.CMB_NOME_PRODUTO, "ARMARIO D'OESTE J2")
            v.TXT_DESCRICAO_PRODUTO.Text = "PORTAS D'AGUA"
            Digitar(v.TXT_QUANTIDADE, "1")
            v.BT_CADASTRAR_PRODUTO.PerformClick()
            v.txt_observacao.Text = "ENTREGAR NA CASA D'ELA"
            Salvar_Venda(v, "RUA D'AJUDA, 9 - CENTRO")
            v.Close()
            Forms.frm_agenda.Close()
            Forms.frm_menu.Close()
            Forms.frm_acesso.Close()
        End Using
        Assert.Equal("CLIENTE D'AGENDA J2/ENTREGAR NA CASA D'ELA/RUA D'AJUDA, 9 - CENTRO", Valor("select concat(razao_social, '/', observacao, '/', endereco_entrega) v from venda_a where orc_val = 'ven' and id_cliente = '990204'"))
        Dim venda As String = Valor("select id_venda v from venda_a where orc_val = 'ven' and id_cliente = '990204'")
        Assert.Equal("ARMARIO D'OESTE J2 em madeira /PORTAS D'AGUA", Valor("select concat(descricao_produto, '/', complemento) v from venda_b where id_venda = '" & venda & "'"))
        Assert.Equal(2, Valor("select count(*) v from ct_rec where id_titulo = '" & venda & "' and razao_social = 'CLIENTE D''AGENDA J2'"))
        Assert.Equal(1, Valor("select count(*) v from kardex where id_produto = '990204' and id_documento = '" & venda & "' and descricao like 'ARMARIO D''OESTE J2 em madeira%'"))
    End Sub

    ''' <summary>A sale saved by the sales screen, opened again by its quote number and saved again with another delivery address: the product's stock, its stock card and the client's open balance move once, at the first save.</summary>
    <Fact>
    Public Sub Venda_Gravada_De_Novo_Move_Estoque_E_Saldo_Uma_Vez()
        Using d As New Dialogos
            Dim v = Vender_Armario("ven")
            Salvar_Venda(v)
            Dim orc As String = Valor("select id_orcamento v from venda_a where orc_val = 'ven' and id_cliente = '990204'")
            Assert.Equal({4.0, 1000.0}, {Valor("select estoque_b v from produto where id_produto = '990204'"), Valor("select valor_aberto v from cliente where id_cliente = '990204'")})
            Digitar(v.TXT_ID_ORCAMENTO, orc)
            Assert.True(v.BT_SALVAR.Enabled)
            v.CMB_STATUS.Text = "ven"
            Salvar_Venda(v, "RUA J2, 10 - CENTRO")
            Fechar(v)
        End Using
        Assert.Equal("RUA J2, 10 - CENTRO", Valor("select endereco_entrega v from venda_a where orc_val = 'ven' and id_cliente = '990204'"))
        Dim venda As String = Valor("select id_venda v from venda_a where orc_val = 'ven' and id_cliente = '990204'")
        Assert.Equal(2, Valor("select count(*) v from ct_rec where id_titulo = '" & venda & "'"))
        Assert.Equal(4.0, Valor("select estoque_b v from produto where id_produto = '990204'"))
        Assert.Equal(1, Valor("select count(*) v from kardex where id_produto = '990204' and id_documento = '" & venda & "'"))
        Assert.Equal(1000.0, Valor("select valor_aberto v from cliente where id_cliente = '990204'"))
    End Sub

    ''' <summary>A sale opened again by its quote number, one due date of its instalments mistyped in the grid and saved again: that instalment can't be written, so the screen says the sale was not saved in full and keeps it, instead of showing it as saved.</summary>
    <Fact>
    Public Sub Venda_Com_Parcela_Nao_Gravada_Avisa_E_Fica_Na_Tela()
        Using d As New Dialogos
            Dim v = Vender_Armario("ven")
            Salvar_Venda(v)
            Dim orc As String = Valor("select id_orcamento v from venda_a where orc_val = 'ven' and id_cliente = '990204'")
            Dim venda As String = Valor("select id_venda v from venda_a where orc_val = 'ven' and id_cliente = '990204'")
            Digitar(v.TXT_ID_ORCAMENTO, orc)
            v.CMB_STATUS.Text = "ven"
            Digitar(v.CMB_NOME_CONDICAO_PAGAMENTO, "CP AGENDA J2 2X")
            v.DBG_VENCIMENTOS.Rows(1).Cells(2).Value = "31/02/2031"
            v.BT_SALVAR.PerformClick()
            Assert.Contains("A venda não foi gravada por completo (estoque, saldo do cliente ou parcelas). Verifique.", d.Textos)
            Assert.Equal(venda, v.TXT_ID_VENDA.Text)
            Assert.Equal(1, Valor("select count(*) v from ct_rec where id_titulo = '" & venda & "'"))
            Fechar(v)
        End Using
    End Sub

    ''' <summary>A sale of a company whose contract model lists the cheques (MPlanej1): its financial data holds a line for each instalment, under the header.</summary>
    <Fact>
    Public Sub Venda_Do_Modelo_Com_Cheques_Lista_As_Parcelas()
        Conexao.Execute("update empresa set modelo_venda = 'MPlanej1' where id_empresa = '992'")
        Using d As New Dialogos
            Dim v = Vender_Armario("ven")
            Salvar_Venda(v)
            Assert.Empty(d.Textos)
            Fechar(v)
        End Using
        Dim dados As String = Valor("select dados_financeiros v from venda_a where orc_val = 'ven' and id_cliente = '990204'")
        Assert.StartsWith("Vencimento ", dados)
        Assert.Equal(2, dados.Split({vbCrLf}, StringSplitOptions.None).Count(Function(l) l.Contains("500,00    FP AGENDA J2")))
    End Sub

    ''' <summary>A quote with a discount, saved by the sales screen, opened again by its number and saved again: the discount stays as stored at the first save.</summary>
    <Fact>
    Public Sub Orcamento_Com_Desconto_Gravado_De_Novo_Mantem_O_Desconto()
        Using d As New Dialogos
            Dim v = Vender_Armario("orc")
            v.TXT_DESCONTO.Text = "100,00"
            v.BT_SALVAR.PerformClick()
            Dim orc As String = Valor("select id_orcamento v from venda_a where orc_val = 'orc' and id_cliente = '990204' and desconto_geral = 100")
            Digitar(v.TXT_ID_ORCAMENTO, orc)
            Assert.Equal("100,00", v.TXT_DESCONTO.Text)
            v.CMB_STATUS.Text = "orc"
            v.BT_SALVAR.PerformClick()
            Fechar(v)
            Assert.Equal(100.0, Valor("select desconto_geral v from venda_a where id_orcamento = '" & orc & "' and id_empresa = '992'"))
        End Using
    End Sub

    ''' <summary>The salesperson's agenda report: a user logged in who is no manager types a manager's code and is refused; the report stays on her own agenda.</summary>
    <Fact>
    Public Sub Agenda_Do_Vendedor_Recusa_Outro_Codigo_A_Quem_Nao_E_Gerente()
        Conexao.Execute("insert into usuario (id_usuario, nome, cargo) values ('J2M', 'GERENTE J2', 'Gerente')")
        Using d As New Dialogos
            Entrar()
            Forms.frm_agenda.Close()
            Dim f = Forms.frm_rel_agenda_vendedor
            f.Show()
            Assert.Equal("VENDEDORA J2", f.txt_nome_usuario.Text)
            f.txt_id_usuario.Text = "J2M"
            Sair(f.txt_id_usuario)
            Assert.Equal("VENDEDORA J2", f.txt_nome_usuario.Text)
            Assert.Contains("Você não tem permissão para alterar código.", d.Textos)
            f.Close()
            Forms.frm_menu.Close()
            Forms.frm_acesso.Close()
        End Using
    End Sub

    ''' <summary>The sales screen's instalment simulator: the down payment comes off the discounted price before the instalments are worked out.</summary>
    <Fact>
    Public Sub Simulador_Desconta_A_Entrada_Do_Valor_A_Financiar()
        Conexao.Execute("update forma_pagamento set taxa_mensal = 2 where id_fp = '9903'")
        Dim desconto As Double = 1 - CDbl(Valor("select taxa_promob_30 v from empresa limit 1")) / 100
        Using d As New Dialogos
            Dim c = Forms.frm_pesq_calc_juros
            c.Show()
            c.txt_valor_total.Text = "1000,00"
            c.cmb_entrada_em.SelectedIndex = 0
            c.txt_valor_entrada.Text = "100,00"
            c.cmb_forma_pagamento.Text = "FP AGENDA J2"
            c.txt_quantidade_de_parcelas.Text = "10"
            c.bt_salvar.PerformClick()
            Assert.Equal(Format(1000 * desconto - 100, "#0.00"), c.txt_valor_financiar.Text)
            c.Close()
        End Using
    End Sub
End Class
