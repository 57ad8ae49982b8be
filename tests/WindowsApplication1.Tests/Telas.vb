Imports System.Windows.Forms
Imports CrystalDecisions.Windows.Forms

''' <summary>The screens the program opened and no folder held, and the four without InitializeComponent: each opens from where the program opens it and does its work on MariaDB.</summary>
Public Class Telas
    ''' <summary>The report and selection formula that the viewer form shows; the viewer is then closed.</summary>
    Private Shared Function Visor(f As Form) As String
        f.Show()
        Dim v = f.Controls.OfType(Of CrystalReportViewer).First()
        Visor = v.ReportSource.ToString()
        f.Close()
    End Function

    ''' <summary>Connected, with company 077 chosen in the menu as after the login.</summary>
    Private Shared Sub Empresa()
        If Conexao Is Nothing OrElse Conexao.State <> 1 Then Assert.True(Conectar())
        Conexao.Execute("delete from empresa where id_empresa = '077'")
        Conexao.Execute("insert into empresa (id_empresa, razao_social, prox_montagem, prox_pos_venda, prox_recibo) values ('077', 'EMPRESA T7', '41', '5', '9')")
        vId_Empresa_Menu = "077"
        vRazao_Empresa_Menu = "EMPRESA T7"
        Forms.frm_menu.TXT_ID_EMPRESA.Text = "077"
        Forms.frm_menu.CMB_RAZAO_EMPRESA.Text = "EMPRESA T7"
    End Sub

    <Fact>
    Public Sub Transportadora_Grava_E_Acha()
        Menu(Function(m) m.TransportadoraToolStripMenuItem)
        Conexao.Execute("delete from transportadora where razao_social_transportadora = 'TRANSP T7'")
        Dim f = Forms.frm_cad_transportadora
        f.txt_razao_social.Text = "TRANSP T7"
        f.txt_cidade.Text = "CAMPINAS"
        f.bt_salvar.PerformClick()
        f.txt_codigo.Text = Ler("id_transportadora", "transportadora where razao_social_transportadora = 'TRANSP T7'")
        Sair(f.txt_codigo)
        Assert.Equal("CAMPINAS", f.txt_cidade.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Fornecedor_Grava_E_Acha_Pela_Pesquisa()
        Menu(Function(m) m.CadastroManutençãoDeFornecedorToolStripMenuItem)
        Conexao.Execute("delete from fornecedor where razao_social = 'FORN T7'")
        Dim f = Forms.frm_cad_forn
        f.txt_razao_social.Text = "FORN T7"
        f.txt_vendedor.Text = "JOSE"
        f.bt_salvar.PerformClick()
        Dim p = Forms.frm_pesq_forn
        p.Show()
        p.txt_pesquisa.Text = "FORN T7"
        Sair(p.txt_pesquisa)
        Escolher(p.dbg_fornecedor, "FORN T7")
        Sair(f.txt_codigo)
        Assert.Equal("JOSE", f.txt_vendedor.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Pos_Venda_Grava_A_Pesquisa_E_Marca_A_Venda()
        Empresa()
        Conexao.Execute("delete from pos_venda where id_venda = '000007701'")
        Conexao.Execute("delete from venda_a where id_venda = '000007701'")
        Conexao.Execute("insert into venda_a (id_venda, razao_social, pos_venda) values ('000007701', 'CLIENTE T7', 'Nao')")
        Menu(Function(m) m.PósVendaToolStripMenuItem)
        Dim f = Forms.frm_cad_pos_venda
        f.txt_id_venda.Text = "7701"
        Sair(f.txt_id_venda)
        f.cmb_ficou_satisfeito.Text = "Sim"
        f.bt_salvar.PerformClick()
        Assert.Equal("Sim", Ler("cmb_ficou_satisfeito", "pos_venda where id_venda = '000007701' and razao_social = 'CLIENTE T7'"))
        Assert.Equal("Sim", Ler("pos_venda", "venda_a where id_venda = '000007701'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Vale_De_Funcionario_Respeita_O_Percentual_E_Aparece_Na_Pesquisa()
        Empresa()
        Conexao.Execute("delete from usuario where id_usuario = 'T7'")
        Conexao.Execute("delete from vale_funcionario where id_usuario = 'T7'")
        Conexao.Execute("insert into usuario (id_usuario, nome, salario) values ('T7', 'FUNC T7', 1000)")
        Menu(Function(m) m.CadastroDeValeDeFuncionárioToolStripMenuItem)
        vPercentual_Vale_Funcionario = 30
        Dim f = Forms.frm_cad_vale_funcionario
        f.cmb_nome.Text = "FUNC T7"
        Sair(f.cmb_nome)
        f.txt_valor.Text = "400,00"
        Using New Dialogos
            f.bt_salvar.PerformClick()
        End Using
        Assert.Null(Ler("valor", "vale_funcionario where id_usuario = 'T7'"))
        f.txt_valor.Text = "200,00"
        f.dt_data_para_desconto.Value = #8/10/2031#
        f.bt_salvar.PerformClick()
        Assert.Equal(200.0, CDbl(Ler("valor", "vale_funcionario where id_usuario = 'T7' and vale_descontado = 'Nao'")))
        f.Close()
        Menu(Function(m) m.PesquisaRelatórioValeFuncionárioToolStripMenuItem)
        Dim p = Forms.frm_pesq_vale_funcionario
        p.cmb_usuario_inicial.Text = "FUNC T7"
        p.cmb_usuario_final.Text = "FUNC T7"
        p.dt_data_inicial.Value = #8/1/2031#
        p.dt_data_final.Value = #8/31/2031#
        p.bt_pesquisar.PerformClick()
        Assert.Equal("FUNC T7", p.dbg_vale.Rows(0).Cells("nome").Value)
        p.bt_imprimir.PerformClick()
        Assert.Contains("{vale_funcionario1.nome} >= 'FUNC T7'", Visor(Forms.frm_rel_vale_funcionario_mostra))
        p.Close()
    End Sub

    <Fact>
    Public Sub Lancamento_Avulso_Muda_O_Estoque_E_Anota_No_Kardex()
        Empresa()
        Conexao.Execute("delete from produto where id_produto = '077001'")
        Conexao.Execute("delete from kardex where id_produto = '077001'")
        Conexao.Execute("insert into produto (id_produto, descricao, unidade_medida, estoque_a, estoque_b, valor_custo) values ('077001', 'PRODUTO T7', 'UN', 1, 5, 2)")
        Menu(Function(m) m.LançamentoAvulsoDeEstoqueToolStripMenuItem)
        Dim f = Forms.frm_cad_lcto_avulso_estoque
        f.txt_id_produto.Text = "077001"
        Sair(f.txt_id_produto)
        f.opt_saida.Checked = True
        f.txt_quantidade.Text = "2"
        f.txt_motivo.Text = "QUEBRA"
        f.bt_salvar.PerformClick()
        Assert.Equal(3.0, CDbl(Ler("estoque_b", "produto where id_produto = '077001'")))
        Assert.Equal(4.0, CDbl(Ler("estoque_atual", "kardex where id_produto = '077001' and tipo_movimento = 'AVULSO-S'")))
        f.Close()
    End Sub

    <Fact>
    Public Sub Valores_A_Receber_Lista_Os_Titulos_Abertos_Do_Periodo()
        Empresa()
        Conexao.Execute("delete from ct_rec where id_titulo like 'T7%'")
        Conexao.Execute("insert into ct_rec (id_titulo, id_parcela, id_empresa, status, data_vencimento, valor_total, razao_social) values ('T7A', '001', '077', 'Aberto', '2031-09-05', 10.5, 'C T7'), ('T7B', '001', '077', 'Pago', '2031-09-06', 99, 'C T7')")
        Menu(Function(m) m.ValoresÀReceberToolStripMenuItem)
        Dim f = Forms.frm_pesq_valor_receber
        f.dt_data_inicial.Value = #9/1/2031#
        f.dt_data_final.Value = #9/30/2031#
        f.bt_pesquisar.PerformClick()
        Assert.Equal(1, f.dbg_titulos.Rows.Count)
        Assert.Equal("10,50", f.lbl_total.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Relacao_De_Vendas_Abre_O_Relatorio_Do_Agrupamento()
        Menu(Function(m) m.RelaçãoDeVendasToolStripMenuItem)
        Dim f = Forms.frm_rel_vendas
        f.dt_data_inicial.Value = #1/1/2031#
        f.cmb_relatorio.Text = "Família"
        f.txt_familia_inicial.Text = "3"
        Sair(f.txt_familia_inicial)
        f.bt_gerar.PerformClick()
        Dim t As String = Visor(Forms.frm_rel_vendas_por_familia_mostra)
        Assert.Contains("{venda_b1.data_venda} >= date(2031,01,01)", t)
        Assert.Contains("{venda_b1.ID_familia} >= '000003' and {venda_b1.ID_familia} <= '999999'", t)
        f.Close()
    End Sub

    <Fact>
    Public Sub Filtros_De_Relatorio_Abrem_Seus_Visores()
        Menu(Function(m) m.RelaçãoDeLimiteDeCréditoToolStripMenuItem)
        Forms.frm_rel_limite_credito.cmb_cliente_inicial.Text = "A"
        Forms.frm_rel_limite_credito.cmb_cliente_final.Text = "B"
        Forms.frm_rel_limite_credito.bt_gerar.PerformClick()
        Assert.Contains("{cliente1.razao_social} >= 'A' and {cliente1.razao_social} <= 'B'", Visor(Forms.frm_rel_limite_credito_mostra))
        Menu(Function(m) m.RelaçãoDeEntregasAgendadasToolStripMenuItem)
        Forms.frm_rel_entregas_agendadas.dt_data_inicial.Value = #2/3/2031#
        Forms.frm_rel_entregas_agendadas.bt_gerar.PerformClick()
        Assert.Contains("{venda_a1.data_entrega} >= date(2031,02,03)", Visor(Forms.frm_rel_entregas_agendadas_mostra))
        Menu(Function(m) m.RelaçãoDeValesExcluídosToolStripMenuItem)
        Forms.frm_rel_vales_excluidos.dt_data_final.Value = #2/4/2031#
        Forms.frm_rel_vales_excluidos.bt_gerar.PerformClick()
        Assert.Contains("{vendas_excluidas1.data_venda} <= date(2031,02,04)", Visor(Forms.frm_rel_vales_excluidos_mostra))
        Menu(Function(m) m.ReimprimirOrdemDeCompraToolStripMenuItem)
        Forms.frm_rel_reimprimir_ordem_compra.txt_id_ordem_compra.Text = "123"
        Forms.frm_rel_reimprimir_ordem_compra.bt_gerar.PerformClick()
        Assert.Contains("{ordem_compra_a1.id_ordem_compra} = '000000123'", Visor(Forms.frm_rel_ordem_compra_mostra))
        Menu(Function(m) m.ListaDeProdutosCompradosToolStripMenuItem)
        Forms.frm_rel_produtos_comprados.cmb_fornecedor_final.Text = "ZZ"
        Forms.frm_rel_produtos_comprados.bt_gerar.PerformClick()
        Assert.Contains("{ordem_compra_a1.razao_social} <= 'ZZ'", Visor(Forms.frm_rel_produtos_comprados_mostra))
        Forms.frm_rel_nfe_saida.Show()
        Forms.frm_rel_nfe_saida.cmb_cliente_inicial.Text = "A"
        Forms.frm_rel_nfe_saida.cmb_cliente_final.Text = "Z"
        Forms.frm_rel_nfe_saida.cmb_cfop.Text = "5.102"
        Forms.frm_rel_nfe_saida.bt_gerar.PerformClick()
        Assert.Contains("{nf_saida_a1.cfop} = '5.102'", Visor(Forms.frm_rel_nfe_saida_mostra_1))
        Forms.frm_rel_saida_funcionario.Show()
        Forms.frm_rel_saida_funcionario.cmb_status.Text = "Sim"
        Forms.frm_rel_saida_funcionario.bt_gerar.PerformClick()
        Assert.Contains("{saida_funcionario1.pago} = 'Sim'", Visor(Forms.frm_rel_saida_funcionario_mostra))
        For Each f As Form In {Forms.frm_rel_limite_credito, Forms.frm_rel_entregas_agendadas, Forms.frm_rel_vales_excluidos, Forms.frm_rel_reimprimir_ordem_compra, Forms.frm_rel_produtos_comprados, Forms.frm_rel_nfe_saida, Forms.frm_rel_saida_funcionario}
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub Itens_Do_Menu_Abrem_As_Telas_Que_Fazem_O_Servico()
        Using New Dialogos
            Menu(Function(m) m.LançarVáriosTítulosToolStripMenuItem)
            Assert.True(Forms.frm_cad_ct_pagar.Visible)
            Forms.frm_cad_ct_pagar.Close()
            Menu(Function(m) m.ConfigurarVendaToolStripMenuItem)
            Assert.True(Forms.frm_cad_astec.Visible)
            Forms.frm_cad_astec.Close()
        End Using
        Menu(Function(m) m.RelaçãoDeMaioresClientesToolStripMenuItem)
        Assert.Contains("rpt_maiores_clientes.rpt", Visor(Forms.frm_rel_maiores_clientes_mostra))
    End Sub

    <Fact>
    Public Sub Nfe_Preenche_Cliente_E_Produtos_Da_Venda()
        Empresa()
        Conexao.Execute("delete from cliente where id_cliente = '077002'")
        Conexao.Execute("delete from venda_a where id_venda = '000007702'")
        Conexao.Execute("delete from venda_b where id_venda = '000007702'")
        Conexao.Execute("insert into cliente (id_cliente, razao_social, cnpj, endereco, bairro, cep, cidade, telefone_1, uf, ie_rg, codigo_municipio, numero, pais, e_mail_nfe) values ('077002', 'CLIENTE NFE T7', '11222333000181', 'RUA A', 'CENTRO', '01000000', 'SAO PAULO', '1133334444', 'SP', 'ISENTO', '3550308', '10', 'BRASIL', 't7@exemplo.com')")
        Conexao.Execute("insert into venda_a (id_venda, id_cliente, razao_social, numero_nf, id_fp, descricao_fp, id_cp, descricao_cp) values ('000007702', '077002', 'CLIENTE NFE T7', '00000NFNE', '000001', 'DINHEIRO', '000001', 'A VISTA')")
        Conexao.Execute("insert into venda_b (id_venda, codigo_produto, descricao_produto, codigo_um, quantidade, valor_final, valor_total) values ('000007702', '077001', 'PRODUTO T7', 'UN', 2, 5, 10)")
        Using New Dialogos
            Menu(Function(m) m.NotaFiscalDeSaídaEletrônicaToolStripMenuItem)
        End Using
        Dim f = Forms.frm_cad_nfe
        f.txt_id_venda.Text = "7702"
        Using New Dialogos
            f.bt_adicionar.PerformClick()
        End Using
        Assert.Equal("CLIENTE NFE T7", f.txt_cliente.Text)
        Assert.Equal("11222333000181", f.txt_cnpj_dados_cliente.Text)
        Assert.Equal("PRODUTO T7", f.dbg_produto_nf.Rows(0).Cells("descricao_poduto").Value)
        Assert.Equal("10,00", f.dbg_produto_nf.Rows(0).Cells("Vlrtotal").Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub Ordem_De_Compra_Adiciona_O_Produto_Na_Grade()
        Empresa()
        Conexao.Execute("delete from ordem_compra_b where id_produto = '077001' and id_ordem_compra = '000000000'")
        Menu(Function(m) m.CadastroDeOrdemDeCompraToolStripMenuItem)
        Dim f = Forms.frm_cad_ordem_compra
        f.txt_id_fornecedor.Text = "000001"
        f.txt_id_produto.Text = "077001"
        f.cmb_descricao_produto.Text = "PRODUTO T7"
        f.txt_quantidade_unitario.Text = "3"
        f.txt_valor_unitario.Text = "2"
        f.txt_valor_total_unitario.Text = "6"
        f.txt_id_interno_venda.Text = "1"
        f.bt_adicionar_produto.PerformClick()
        Assert.Equal("PRODUTO T7", f.dbg_produto.Rows(0).Cells("descricao_produto").Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub Gerenciamento_Filtra_Pelo_Nome_Escolhido()
        Empresa()
        Conexao.Execute("delete from venda_a where id_venda = '000007703'")
        Conexao.Execute("delete from cliente where id_cliente = '077003'")
        Conexao.Execute("insert into cliente (id_cliente, razao_social) values ('077003', 'CLIENTE GER T7')")
        Conexao.Execute("insert into venda_a (id_venda, id_cliente, razao_social, orc_val, data_venda, id_empresa) values ('000007703', '077003', 'CLIENTE GER T7', 'ven', '2020-05-05', '077')")
        Dim f = Forms.frm_pesq_gerenciamento_venda
        Using New Dialogos
            f.Show()
        End Using
        f.cmb_filtro.Text = "Nome"
        Sair(f.cmb_filtro)
        Dim p = Forms.frm_pesq_gerenciamento_venda_nome
        p.txt_pesquisa.Text = "CLIENTE GER T7"
        Sair(p.txt_pesquisa)
        Escolher(p.dbg_cliente, "CLIENTE GER T7", "CellDoubleClick")
        f.btn_pesquisar.PerformClick()
        Assert.Equal("000007703", f.dbg_venda.Rows(0).Cells("IdVenda").Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub Controle_De_Montagem_Numera_E_Grava()
        Empresa()
        Conexao.Execute("delete from montagem where id_venda = '000007701'")
        Conexao.Execute("delete from venda_a where id_venda = '000007701'")
        Conexao.Execute("insert into venda_a (id_venda, id_cliente, razao_social) values ('000007701', '077002', 'CLIENTE T7')")
        Dim f = Forms.frm_cad_controle_montagem
        f.Show()
        f.txt_id_venda.Text = "7701"
        Sair(f.txt_id_venda)
        f.cmb_equipe.Text = "EQ1"
        f.bt_salvar.PerformClick()
        Assert.Equal("EQ1", Ler("id_equipe", "montagem where id_venda = '000007701' and id_montagem = '000000041' and nome_cliente = 'CLIENTE T7'"))
        vPesquisa0 = Ler("id_interno", "montagem where id_venda = '000007701'")
        f.Rotina_Pesquisa_Montagem()
        Assert.Equal("000000041", f.txt_id_montagem.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Promissoria_E_Recibo_Gravam_Por_Extenso_E_Abrem_O_Relatorio()
        Empresa()
        Conexao.Execute("delete from ct_rec where id_titulo = '000007704'")
        Conexao.Execute("insert into ct_rec (id_titulo, id_parcela, id_empresa, status, data_vencimento, valor_total, razao_social) values ('000007704', '001', '001', 'Aberto', '2031-10-05', 150, 'C T7'), ('000007704', '002', '001', 'Aberto', '2031-11-05', 150, 'C T7')")
        Dim f = Forms.frm_cad_promissoria
        f.Show()
        f.txt_id_titulo.Text = "7704"
        Sair(f.txt_id_titulo)
        f.bt_gerar.PerformClick()
        Assert.Equal(2, CInt(Ler("count(*)", "promissoria where id_titulo = '000007704' and emitente = 'C T7' and a_quantia_recebido <> ''")))
        Assert.Contains("rpt_promissoria.rpt", Visor(Forms.frm_rel_promissoria_mostra))
        f.Close()
        Dim r = Forms.frm_cad_recibo
        r.Show()
        r.txt_nome.Text = "PAGADOR T7"
        r.txt_valor.Text = "12,50"
        r.bt_gerar.PerformClick()
        Assert.Equal(12.5, CDbl(Ler("valor", "recibo where nome = 'PAGADOR T7' and valor_extenso <> ''")))
        Assert.Contains("rpt_emissao_recibo.rpt", Visor(Forms.frm_rel_recibo))
        r.Close()
    End Sub

    <Fact>
    Public Sub Pesquisas_Devolvem_A_Escolha_A_Tela_Que_As_Abriu()
        Empresa()
        Conexao.Execute("delete from permuta where id_permuta = '000077005'")
        Conexao.Execute("insert into permuta (id_permuta, razao_social, descricao) values ('000077005', 'CLIENTE PERMUTA T7', 'TROCA T7')")
        Forms.frm_cad_permuta.Show()
        Forms.frm_cad_permuta.bt_pesquisar.PerformClick()
        Dim p = Forms.frm_pesq_permuta
        p.txt_pesquisa.Text = "CLIENTE PERMUTA T7"
        Sair(p.txt_pesquisa)
        Escolher(p.dbg_permuta, "000077005", "CellDoubleClick")
        Sair(Forms.frm_cad_permuta.txt_id_permuta)
        Assert.Equal("TROCA T7", Forms.frm_cad_permuta.txt_descricao.Text)
        Forms.frm_cad_permuta.Close()
        Dim v = Forms.frm_pesq_produto_venda
        v.Show()
        v.txt_pesquisa.Text = "PRODUTO T7"
        Sair(v.txt_pesquisa)
        Escolher(v.dbg_produto, "PRODUTO T7", "CellDoubleClick")
        Assert.Equal("PRODUTO T7", Forms.frm_cad_vendas.cmb_produto.Text)
        Forms.frm_cad_vendas.Close()
    End Sub

    <Fact>
    Public Sub Controle_De_Indicador_Grava_O_Credito()
        Empresa()
        Conexao.Execute("delete from controle_indicador where razao_social_1 = 'INDICADOR T7'")
        Conexao.Execute("delete from cliente where id_cliente = '077006'")
        Conexao.Execute("insert into cliente (id_cliente, razao_social) values ('077006', 'INDICADOR T7')")
        Dim f = Forms.frm_cad_controle_indicador
        f.Show()
        f.cmb_razao_social_1.Text = "INDICADOR T7"
        Sair(f.cmb_razao_social_1)
        f.txt_valor_credito.Text = "30,00"
        f.bt_salvar.PerformClick()
        Assert.Equal(30.0, CDbl(Ler("valor_credito", "controle_indicador where id_cliente_1 = '077006' and tipo_indicador = 'C' and status = '1'")))
        f.Close()
    End Sub

    <Fact>
    Public Sub Visores_Que_Faltavam_Mostram_O_Documento_Pedido()
        vPesquisa0 = "000007701"
        vModelo_Venda = "MPlanej1"
        vPesquisa1 = IO.Path.GetTempFileName()
        Empresa()
        Assert.Contains("rpt_venda_1.rpt", Visor(Forms.frm_rel_cad_venda1))
        Assert.Contains("{casamento_a1.id_casamento} = '000007701'", Visor(Forms.frm_rel_lista_casamento_mostra))
        vNumero_Contrato = "000007702"
        Assert.Contains("{venda_a1.id_venda} = '000007702'", Visor(Forms.frm_rel_anexo_banco_mostra))
        Assert.Contains("lepd.rpt", Visor(Forms.frm_rel_autorizacao_lepd))
        Forms.frm_rel_recibo_entrega.txt_id_venda.Text = "000007703"
        Assert.Contains("{venda_a1.id_venda} = '000007703'", Visor(Forms.frm_rel_recibo_entrega_venda_mostra))
        Assert.Contains("{ordem_compra_b1.id_venda} = '000007703'", Visor(Forms.frm_rel_recibo_entrega_compra_mostra))
        Forms.frm_cad_cartao_ponto.txt_id_usuario.Text = "T7"
        Assert.Contains("{cartaoponto1.id_usuario} = 'T7'", Visor(Forms.frm_rel_cartao_ponto_mostra))
        Assert.Contains("rpt_receita_despesa_grafico.rpt", Visor(Forms.frm_rel_receitas_despesas_grafico_mostra))
        Forms.frm_pesq_perca_produto.Show()
        Forms.frm_pesq_perca_produto.Close()
    End Sub
End Class
