' Drives screens of the program end to end against the MariaDB connection. Each test first puts
' its own rows in with Conexao. It then opens a screen through a menu item or by showing the form,
' fills its controls and clicks its buttons. Finally it checks either the rows written back, read
' with Ler, or the report and selection formula a viewer form was given. Visor is the shared last
' step for report checks: it shows a viewer, reads the source of its first CrystalReportViewer and
' closes it. Tests whose screens work on a company call Empresa first, so company 077 and its
' counters exist and are set in the menu before any screen opens.
Imports System.Windows.Forms
Imports CrystalDecisions.Windows.Forms

''' <summary>The screens the program opened and no folder held, and the four without InitializeComponent: each opens from where the program opens it and does its work on MariaDB.</summary>
Public Class Telas
    Inherits Tela

    ''' <summary>The report and selection formula that the viewer form shows; the viewer is then closed.</summary>
    Private Shared Function Visor(f As Form) As String
        ' The form is shown first, so its Load runs before the source is read. First throws if the
        ' form holds no CrystalReportViewer, so every form passed in must contain one.
        f.Show()
        Dim v = f.Controls.OfType(Of CrystalReportViewer).First()
        ' The result is the source's ToString text, and callers only check pieces of it with
        ' Assert.Contains. That is either the .rpt file name or parts of the selection formula,
        ' such as {venda_b1.ID_familia} >= '000003'.
        Visor = v.ReportSource.ToString()
        f.Close()
    End Function

    ''' <summary>Company 077 chosen in the menu as after the login.</summary>
    Private Shared Sub Empresa()
        ' The row is deleted before the insert so a rerun does not meet the existing row. The
        ' counters prox_montagem, prox_pos_venda and prox_recibo are reset to 41, 5 and 9 on every
        ' call.
        Conexao.Execute("delete from empresa where id_empresa = '077'")
        Conexao.Execute("insert into empresa (id_empresa, razao_social, prox_montagem, prox_pos_venda, prox_recibo) values ('077', 'EMPRESA T7', '41', '5', '9')")
        ' Both the module variables and the menu's id and name boxes are set to the same company,
        ' as a login would leave them.
        vId_Empresa_Menu = "077"
        vRazao_Empresa_Menu = "EMPRESA T7"
        Forms.frm_menu.TXT_ID_EMPRESA.Text = "077"
        Forms.frm_menu.CMB_RAZAO_EMPRESA.Text = "EMPRESA T7"
    End Sub

    <Fact>
    Public Sub Vale_De_Funcionario_Respeita_O_Percentual_E_Aparece_Na_Pesquisa()
        Empresa()
        ' The user and its advances are removed first, so the assertions below see only rows this
        ' test writes.
        Conexao.Execute("delete from usuario where id_usuario = 'T7'")
        Conexao.Execute("delete from vale_funcionario where id_usuario = 'T7'")
        ' The test's numbers are a salary of 1000 and, below, a percentage of 30, and 30 percent
        ' of 1000 is 300. So the first amount, 400, lies above it and the second, 200, lies within
        ' it.
        Conexao.Execute("insert into usuario (id_usuario, nome, salario) values ('T7', 'FUNC T7', 1000)")
        Menu(Function(m) m.CadastroDeValeDeFuncionárioToolStripMenuItem)
        vPercentual_Vale_Funcionario = 30
        Dim f = Forms.frm_cad_vale_funcionario
        f.cmb_nome.Text = "FUNC T7"
        Sair(f.cmb_nome)
        f.txt_valor.Text = "400,00"
        ' Only the over-limit save runs inside a Dialogos scope; the accepted save below runs
        ' without one.
        Using New Dialogos
            f.bt_salvar.PerformClick()
        End Using
        ' Null means no row at all, so the 400 save wrote nothing.
        Assert.Null(Ler("valor", "vale_funcionario where id_usuario = 'T7'"))
        f.txt_valor.Text = "200,00"
        ' 10 August 2031 lies inside the 1 to 31 August range the search below uses, and the row
        ' is expected with vale_descontado still 'Nao'.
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
        ' Row 0 must be the advance just saved. Any leftover advance of the same user in that
        ' month would also match, which is why they are deleted at the start.
        Assert.Equal("FUNC T7", p.dbg_vale.Rows(0).Cells("nome").Value)
        p.bt_imprimir.PerformClick()
        ' The report's selection formula starts from the initial user chosen in the search.
        Assert.Contains("{vale_funcionario1.nome} >= 'FUNC T7'", Visor(Forms.frm_rel_vale_funcionario_mostra))
        p.Close()
    End Sub

    <Fact>
    Public Sub Relacao_De_Vendas_Abre_O_Relatorio_Do_Agrupamento()
        ' Only the start date, the grouping "Família" and the initial family are set; every other
        ' filter keeps the screen's default.
        Menu(Function(m) m.RelaçãoDeVendasToolStripMenuItem)
        Dim f = Forms.frm_rel_vendas
        f.dt_data_inicial.Value = #1/1/2031#
        f.cmb_relatorio.Text = "Família"
        ' The family typed as 3 reaches the formula padded to six digits, '000003', while the
        ' untouched final family appears as '999999'.
        f.txt_familia_inicial.Text = "3"
        Sair(f.txt_familia_inicial)
        f.bt_gerar.PerformClick()
        Dim t As String = Visor(Forms.frm_rel_vendas_por_familia_mostra)
        ' The date 1 January 2031 appears in the formula as date(2031,01,01).
        Assert.Contains("{venda_b1.data_venda} >= date(2031,01,01)", t)
        Assert.Contains("{venda_b1.ID_familia} >= '000003' and {venda_b1.ID_familia} <= '999999'", t)
        f.Close()
    End Sub

    <Fact>
    Public Sub Filtros_De_Relatorio_Abrem_Seus_Visores()
        ' Six filter screens are checked in turn: four are opened from menu items and two, NF-e
        ' exits and employee exits, are shown directly. Each sets one or two filters, generates,
        ' and has its viewer read and closed by Visor.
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
        ' Only the filter screens are still open here, so they are closed together at the end.
        For Each f As Form In {Forms.frm_rel_limite_credito, Forms.frm_rel_entregas_agendadas, Forms.frm_rel_vales_excluidos, Forms.frm_rel_produtos_comprados, Forms.frm_rel_nfe_saida, Forms.frm_rel_saida_funcionario}
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub Itens_Do_Menu_Abrem_As_Telas_Que_Fazem_O_Servico()
        ' Both menu openings run inside one Dialogos scope, which ends before the report item,
        ' whose viewer is checked for its .rpt file only.
        Using New Dialogos
            Menu(Function(m) m.LançarVáriosTítulosToolStripMenuItem)
            ' Visible confirms which form each item opens, which its name does not show: "Lançar
            ' vários títulos" opens frm_cad_ct_pagar and "Configurar venda" opens frm_cad_astec.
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
    Public Sub Gerenciamento_Filtra_Pelo_Nome_Escolhido()
        Empresa()
        Conexao.Execute("delete from venda_a where id_venda = '000007703'")
        Conexao.Execute("delete from cliente where id_cliente = '077003'")
        Conexao.Execute("insert into cliente (id_cliente, razao_social) values ('077003', 'CLIENTE GER T7')")
        ' The sale is tied to client 077003 and company 077 with orc_val 'ven', matching the
        ' company Empresa chose.
        Conexao.Execute("insert into venda_a (id_venda, id_cliente, razao_social, orc_val, data_venda, id_empresa) values ('000007703', '077003', 'CLIENTE GER T7', 'ven', '2020-05-05', '077')")
        Dim f = Forms.frm_pesq_gerenciamento_venda
        ' Only the Show runs inside Dialogos.
        Using New Dialogos
            f.Show()
        End Using
        ' Choosing "Nome" and leaving the box brings up the name search screen used next.
        f.cmb_filtro.Text = "Nome"
        Sair(f.cmb_filtro)
        Dim p = Forms.frm_pesq_gerenciamento_venda_nome
        p.txt_pesquisa.Text = "CLIENTE GER T7"
        Sair(p.txt_pesquisa)
        ' Double-clicking the client's row hands the name back to the management screen. Its
        ' search then must list this sale first, IdVenda 000007703.
        Escolher(p.dbg_cliente, "CLIENTE GER T7", "CellDoubleClick")
        f.btn_pesquisar.PerformClick()
        Assert.Equal("000007703", f.dbg_venda.Rows(0).Cells("IdVenda").Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub Promissoria_E_Recibo_Gravam_Por_Extenso_E_Abrem_O_Relatorio()
        Empresa()
        Conexao.Execute("delete from ct_rec where id_titulo = '000007704'")
        ' Two open instalments of 150 each under title 000007704, due October and November 2031;
        ' the screen is expected to write one promissory row per instalment.
        Conexao.Execute("insert into ct_rec (id_titulo, id_parcela, id_empresa, status, data_vencimento, valor_total, razao_social) values ('000007704', '001', '001', 'Aberto', '2031-10-05', 150, 'C T7'), ('000007704', '002', '001', 'Aberto', '2031-11-05', 150, 'C T7')")
        Dim f = Forms.frm_cad_promissoria
        f.Show()
        ' The title is typed short as 7704 but checked as 000007704, so the screen pads it to nine
        ' digits.
        f.txt_id_titulo.Text = "7704"
        Sair(f.txt_id_titulo)
        f.bt_gerar.PerformClick()
        ' A count of 2 with a_quantia_recebido non-empty means each instalment got its amount in
        ' words.
        Assert.Equal(2, CInt(Ler("count(*)", "promissoria where id_titulo = '000007704' and emitente = 'C T7' and a_quantia_recebido <> ''")))
        Assert.Contains("rpt_promissoria.rpt", Visor(Forms.frm_rel_promissoria_mostra))
        f.Close()
        Dim r = Forms.frm_cad_recibo
        r.Show()
        r.txt_nome.Text = "PAGADOR T7"
        ' With the comma as decimal separator, "12,50" is saved as 12.5.
        r.txt_valor.Text = "12,50"
        r.bt_gerar.PerformClick()
        Assert.Equal(12.5, CDbl(Ler("valor", "recibo where nome = 'PAGADOR T7' and valor_extenso <> ''")))
        ' A second receipt for the same payer, 2000000, checks the millions wording "Dois Milhões
        ' Reais".
        r.txt_valor.Text = "2000000"
        r.bt_gerar.PerformClick()
        Assert.Equal("Dois Milhões Reais", Ler("valor_extenso", "recibo where nome = 'PAGADOR T7'"))
        ' The receipt viewer is read only after both saves.
        Assert.Contains("rpt_emissao_recibo.rpt", Visor(Forms.frm_rel_recibo))
        r.Close()
    End Sub

    <Fact>
    Public Sub Pesquisa_De_Produto_Devolve_A_Escolha_A_Venda()
        Empresa()
        Conexao.Execute("delete from produto where id_produto = '077001'")
        Conexao.Execute("insert into produto (id_produto, descricao) values ('077001', 'PRODUTO T7')")
        Dim v = Forms.frm_pesq_produto_venda
        v.Show()
        v.txt_pesquisa.Text = "PRODUTO T7"
        Sair(v.txt_pesquisa)
        ' Double-clicking the product in the sale's product search puts its description into the
        ' sale screen's product box. The sale screen is closed afterwards because the search wrote
        ' into it.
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
        ' "30,00" is read as 30. The row is looked up by client id 077006, so the typed name must
        ' be resolved to that id, stored with tipo_indicador 'C' and status '1'.
        f.txt_valor_credito.Text = "30,00"
        f.bt_salvar.PerformClick()
        Assert.Equal(30.0, CDbl(Ler("valor_credito", "controle_indicador where id_cliente_1 = '077006' and tipo_indicador = 'C' and status = '1'")))
        f.Close()
    End Sub

    <Fact>
    Public Sub Visores_Mostram_O_Documento_Pedido()
        ' These globals are set before any viewer opens. The wedding-list viewer's formula is
        ' expected to carry vPesquisa0's 000007701, and vPesquisa1 is a real temporary file path.
        vPesquisa0 = "000007701"
        vModelo_Venda = "MPlanej1"
        vPesquisa1 = IO.Path.GetTempFileName()
        Empresa()
        Assert.Contains("rpt_venda_1.rpt", Visor(Forms.frm_rel_cad_venda1))
        Assert.Contains("{casamento_a1.id_casamento} = '000007701'", Visor(Forms.frm_rel_lista_casamento_mostra))
        ' The bank annex viewer is expected to take its sale from vNumero_Contrato.
        vNumero_Contrato = "000007702"
        Assert.Contains("{venda_a1.id_venda} = '000007702'", Visor(Forms.frm_rel_anexo_banco_mostra))
        Assert.Contains("lepd.rpt", Visor(Forms.frm_rel_autorizacao_lepd))
        ' Both delivery-receipt viewers, sale and purchase, expect this box's 000007703 in their
        ' formula, so it is filled before either opens.
        Forms.frm_rel_recibo_entrega.txt_id_venda.Text = "000007703"
        Assert.Contains("{venda_a1.id_venda} = '000007703'", Visor(Forms.frm_rel_recibo_entrega_venda_mostra))
        Assert.Contains("{ordem_compra_b1.id_venda} = '000007703'", Visor(Forms.frm_rel_recibo_entrega_compra_mostra))
        ' The time-card viewer's formula is expected to carry the user typed into the time-card
        ' screen's box.
        Forms.frm_cad_cartao_ponto.txt_id_usuario.Text = "T7"
        Assert.Contains("{cartaoponto1.id_usuario} = 'T7'", Visor(Forms.frm_rel_cartao_ponto_mostra))
        Assert.Contains("rpt_receita_despesa_grafico.rpt", Visor(Forms.frm_rel_receitas_despesas_grafico_mostra))
        ' The loss search is only shown and closed, so any exception while it loads fails the
        ' test.
        Forms.frm_pesq_perca_produto.Show()
        Forms.frm_pesq_perca_produto.Close()
    End Sub
End Class
