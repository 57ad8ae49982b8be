Partial Class frm_pesq_gerenciamento_venda
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.IDVendaCredito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataVendaCredito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdClienteCredito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomeClienteCredito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PontosCredito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PontosTerceiroCredito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PontosUtilizados = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalPontosTerceiro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorBrutoCredito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorLiquidoCredito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusCredito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdInternoReq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodRequisicao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdVendaReq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdAmbienteReq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantidadeReq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriçãoReq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProdComprReq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CausadorReq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FornecedorRequisicao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdIntReq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ObservacaoEntrega = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataVendaPM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmpPM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VendedorPM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl_valor_total = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.IdVenda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Loja = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Compara = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrTtlVenda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrPomob = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorRevisado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Diferenca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercDesc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrVenda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrLiquido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrPedidoFabrica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MgLucro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.markup1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrVendaConvencional = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorLiquidoConvencional = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrCustoConvencional = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MK01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MK02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VendamCusto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BrutomCheio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComVendedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrMontagem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrImpostos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vlrdiversos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VendaMarginal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MercEntregue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PedPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Deposito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Volume = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.empresa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LiberacaoFinanceira = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Montagem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.finalizado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Contrato_ok = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DtEntrega = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Conv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantidadeAmbiente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LancadoPromob = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RevisadoPromob = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProdutoEstoque = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbienteMontado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Montador = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VendaCancelada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bt_pesquisa_assistencia = New System.Windows.Forms.Button()
        Me.chk_assistencia__em_espera = New System.Windows.Forms.CheckBox()
        Me.lbl_nome_do_computador = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Selecionar = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdVendaConv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DtVendaConv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescProdutoConv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantidadeConv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AutorizadoCompraConv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdInternoAutCompra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClienteCompra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Selecionado = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.lbl_valor_deflacionado = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.id_venda_vendedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.data_venda_vendedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cliente_vendedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_bruto_vendedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_liquido_vendedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nome_vendedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Data_Entrega = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.lbl_valor_das_conferencias = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TabControl4 = New System.Windows.Forms.TabControl()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.dbg_conferencia = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.bt_pesquisar_conferencia = New System.Windows.Forms.Button()
        Me.cmb_conferente = New System.Windows.Forms.ComboBox()
        Me.txt_conferente = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.IdEquipe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdVendaMontagem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdMontagem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClienteMontagem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbienteMontagem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TerminoMontagem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_liquido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrLiquidoA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdInterno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.conferente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.data_conferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_venda_conferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cliente_conferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ambiente_conferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_deflacionado_conferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_promob_conferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_revisado_conferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_diferenca_conferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrCustoConferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dt_data_final = New System.Windows.Forms.DateTimePicker()
        Me.dt_data_inicial = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_venda_final = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_venda_inicial = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dbg_venda = New System.Windows.Forms.DataGridView()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.btn_pesquisar = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.dbg_conta_corrente = New System.Windows.Forms.DataGridView()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.bt_credito = New System.Windows.Forms.Button()
        Me.bt_debito = New System.Windows.Forms.Button()
        Me.txt_total = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txt_desconto = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txt_subtotal = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmb_forma_pagto = New System.Windows.Forms.ComboBox()
        Me.txt_forma_pagto = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txt_ambiente = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txt_cliente = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txt_id_ped_fabrica = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txt_id_loja = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txt_id_ambiente = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt_id_venda = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.dt_data_emissao = New System.Windows.Forms.DateTimePicker()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmb_razao_social = New System.Windows.Forms.ComboBox()
        Me.txt_id_fornecedor = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_id_lancamento = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.cmb_assistencia = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.dbg_montagem = New System.Windows.Forms.DataGridView()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.cmb_montador = New System.Windows.Forms.ComboBox()
        Me.txt_montador = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cmb_empresa = New System.Windows.Forms.ComboBox()
        Me.txt_empresa = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.dbg_requisicao = New System.Windows.Forms.DataGridView()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cmb_produto_comprado = New System.Windows.Forms.ComboBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.txt_id_montagem = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.txt_filtro_final = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txt_filtro_inicial = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cmb_filtro = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.txt_id_atendimento = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txt_coeficiente_cp = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txt_descricao_fp = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txt_descricao_cp = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txt_previsao_entrega = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txt_vendedor = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txt_id_orcamento = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txt_codigo_venda = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.bt_libera_montagem = New System.Windows.Forms.Button()
        Me.bt_custo_adicional = New System.Windows.Forms.Button()
        Me.txt_observacao_geral = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.bt_salva_geral = New System.Windows.Forms.Button()
        Me.dbg_venda_b = New System.Windows.Forms.DataGridView()
        Me.DBG_VENCIMENTOS = New System.Windows.Forms.DataGridView()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.lbl_soma_valor_margem = New System.Windows.Forms.TextBox()
        Me.lbl_soma_valor_custo_impostos = New System.Windows.Forms.TextBox()
        Me.lbl_soma_valor_custo_venda = New System.Windows.Forms.TextBox()
        Me.lbl_soma_valor_custo = New System.Windows.Forms.TextBox()
        Me.lbl_soma_valor_liquido = New System.Windows.Forms.TextBox()
        Me.lbl_soma_valor_venda = New System.Windows.Forms.TextBox()
        Me.lbl_soma_valor_diferenca = New System.Windows.Forms.TextBox()
        Me.lbl_soma_valor_revisado = New System.Windows.Forms.TextBox()
        Me.lbl_soma_valor_promob = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.bt_finalizado = New System.Windows.Forms.Button()
        Me.bt_contrato_ok = New System.Windows.Forms.Button()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.dbg_anotacao = New System.Windows.Forms.DataGridView()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txt_id_anotacao = New System.Windows.Forms.TextBox()
        Me.bt_excluir_anotacao = New System.Windows.Forms.Button()
        Me.parcela = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vencimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Falta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmb_fornecedor = New System.Windows.Forms.ComboBox()
        Me.bt_segunda_via = New System.Windows.Forms.Button()
        Me.bt_salvar_anotacao = New System.Windows.Forms.Button()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txt_descricao_observacao = New System.Windows.Forms.TextBox()
        Me.cmb_forma_pagamento = New System.Windows.Forms.ComboBox()
        Me.lbl_soma_valor_custo_convencional = New System.Windows.Forms.TextBox()
        Me.lbl_soma_valor_liquido_convencional = New System.Windows.Forms.TextBox()
        Me.lbl_soma_valor_venda_convencional = New System.Windows.Forms.TextBox()
        Me.cmb_descricao_vendedor = New System.Windows.Forms.ComboBox()
        Me.txt_valor_total_venda = New System.Windows.Forms.TextBox()
        Me.bt_direcional = New System.Windows.Forms.Button()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.dbg_produto_planejado = New System.Windows.Forms.DataGridView()
        Me.txt_id_autoriza_compra = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.dbg_requisicao_compra = New System.Windows.Forms.DataGridView()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.chk_entrega = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.dbg_assistencia_pendente = New System.Windows.Forms.DataGridView()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.dbg_financeiro_pendente = New System.Windows.Forms.DataGridView()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.dbg_contratos_pendentes = New System.Windows.Forms.DataGridView()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.dbg_previsao_montagem = New System.Windows.Forms.DataGridView()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.TabPage14 = New System.Windows.Forms.TabPage()
        Me.dbg_creditos = New System.Windows.Forms.DataGridView()
        Me.cmb_status = New System.Windows.Forms.ComboBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.cmb_cliente_credito = New System.Windows.Forms.ComboBox()
        Me.txt_cliente_credito = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.lbl_valor3 = New System.Windows.Forms.Label()
        Me.lbl_valor2 = New System.Windows.Forms.Label()
        Me.lbl_valor1 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.bt_baixar = New System.Windows.Forms.Button()
        Me.lbl_valor6 = New System.Windows.Forms.Label()
        Me.lbl_valor5 = New System.Windows.Forms.Label()
        Me.lbl_valor4 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.chk_arquiteto = New System.Windows.Forms.CheckBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.dt_now = New System.Windows.Forms.DateTimePicker()
        Me.dbg_notas = New System.Windows.Forms.DataGridView()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.txt_meses_anteriores = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmb_loja_nf = New System.Windows.Forms.ComboBox()
        Me.txt_id_loja_nf = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dt_controle_mes = New System.Windows.Forms.DateTimePicker()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.TabPage15 = New System.Windows.Forms.TabPage()
        Me.dbg_nf_entrada = New System.Windows.Forms.DataGridView()
        Me.TabPage16 = New System.Windows.Forms.TabPage()
        Me.dbg_nf_saida = New System.Windows.Forms.DataGridView()
        Me.TabPage17 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.bt_pesquisar_deposito = New System.Windows.Forms.Button()
        Me.cmb_deposito = New System.Windows.Forms.ComboBox()
        Me.dbg_deposito = New System.Windows.Forms.DataGridView()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.lbl_total_nf_saida = New System.Windows.Forms.Label()
        Me.lbl_total_nf_entrada = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.dt_limite = New System.Windows.Forms.DateTimePicker()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.idInt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantidadeUnitario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescricaoProduto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Npedfab = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrCusto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Margem0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrPromob = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrRevisado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiferencaUnitaria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercDescontoUnitario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercMarkupInd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrVendaUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositoUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VolumeUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Recebedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fornecedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProdComprado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Complemento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdVendaB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NFiscal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbienteMontadoVendaB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MontadorB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataChegadamercadoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idfamilia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.txt_valor_royates = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.BT_FB = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabPage18 = New System.Windows.Forms.TabPage()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.dbg_venda_vendedor = New System.Windows.Forms.DataGridView()
        Me.cmb_usuario_pesq = New System.Windows.Forms.ComboBox()
        Me.lbl_usuario_pesq = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.lbl_venda_relacionada = New System.Windows.Forms.Label()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Anotacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDInternoAnotacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DATANFENTRADA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FORNECEDORNFENTRADA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NRNOTAENTRADA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VALORNOTAENTRADA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.loja_nf = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Acumulado_Nf = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Entrada_NF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Previsao_NF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Saida_NF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Diferenca_NF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_interno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dataemissaocc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idlojacc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idpedidocc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clientecc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ambientecc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pedfabricacc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.debitocc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descontocc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.creditocc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fpcc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.saldocc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Royates = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RoyatesPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDEmpresaFP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomeFP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPId_Venda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPData = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmpresaCP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VendedorCP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LojaDep = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VendedorDep = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClienteDep = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DtRecDep = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FornecedorDep = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NFDep = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PedidoDep = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescDep = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrevEntDep = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositoDep = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VolumeDep = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdInternoDEP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDCredito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoAstec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataEmissaoAstec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DefeitoAstec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MontadorASTEC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mercadoriaentregue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UltimoContato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Diascontato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prioridade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoFinalizacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ObservacaoOS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MercadoriaEntregueAssistencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        CType(Me.dbg_venda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.dbg_venda.AllowUserToAddRows = False
        Me.dbg_venda.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdVenda, Me.Loja, Me.Compara, Me.Data, Me.Cliente, Me.VlrTtlVenda, Me.VlrPomob, Me.ValorRevisado, Me.Diferenca, Me.PercDesc, Me.VlrVenda, Me.VlrLiquido, Me.VlrPedidoFabrica, Me.MgLucro, Me.markup1, Me.VlrVendaConvencional, Me.ValorLiquidoConvencional, Me.VlrCustoConvencional, Me.MK01, Me.MK02, Me.VendamCusto, Me.BrutomCheio, Me.ComVendedor, Me.VlrMontagem, Me.VlrImpostos, Me.Vlrdiversos, Me.VlrTotal, Me.VendaMarginal, Me.MercEntregue, Me.PedPago, Me.Deposito, Me.Volume, Me.empresa, Me.LiberacaoFinanceira, Me.Montagem, Me.finalizado, Me.Contrato_ok, Me.DtEntrega, Me.Conv, Me.QuantidadeAmbiente, Me.LancadoPromob, Me.RevisadoPromob, Me.ProdutoEstoque, Me.AmbienteMontado, Me.EF, Me.QV, Me.Montador, Me.VendaCancelada})
        Me.dbg_venda.Location = New System.Drawing.Point(2, 3)
        Me.dbg_venda.Name = "dbg_venda"
        Me.dbg_venda.Size = New System.Drawing.Size(1323, 283)
        Me.IdVenda.HeaderText = "Venda"
        Me.IdVenda.Name = "IdVenda"
        Me.Loja.HeaderText = "Loja"
        Me.Loja.Name = "Loja"
        Me.Compara.HeaderText = "Compara"
        Me.Compara.Name = "Compara"
        Me.Data.HeaderText = "Data"
        Me.Data.Name = "Data"
        Me.Cliente.HeaderText = "Cliente"
        Me.Cliente.Name = "Cliente"
        Me.VlrTtlVenda.HeaderText = "Vlr.Ttl.Venda"
        Me.VlrTtlVenda.Name = "VlrTtlVenda"
        Me.VlrPomob.HeaderText = "Vlr.Promob"
        Me.VlrPomob.Name = "VlrPomob"
        Me.Panel1.Location = New System.Drawing.Point(8, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1343, 72)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "data inicial"
        Me.dt_data_inicial.Location = New System.Drawing.Point(84, 4)
        Me.dt_data_inicial.Name = "dt_data_inicial"
        Me.dt_data_inicial.Size = New System.Drawing.Size(80, 20)
        Me.dt_data_inicial.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(172, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "data final"
        Me.dt_data_final.Location = New System.Drawing.Point(240, 4)
        Me.dt_data_final.Name = "dt_data_final"
        Me.dt_data_final.Size = New System.Drawing.Size(80, 20)
        Me.dt_data_final.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(328, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "venda inicial"
        Me.txt_venda_inicial.Location = New System.Drawing.Point(414, 4)
        Me.txt_venda_inicial.Name = "txt_venda_inicial"
        Me.txt_venda_inicial.Size = New System.Drawing.Size(70, 20)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(492, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "venda final"
        Me.txt_venda_final.Location = New System.Drawing.Point(566, 4)
        Me.txt_venda_final.Name = "txt_venda_final"
        Me.txt_venda_final.Size = New System.Drawing.Size(70, 20)
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(644, 7)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "empresa"
        Me.cmb_empresa.Location = New System.Drawing.Point(694, 4)
        Me.cmb_empresa.Name = "cmb_empresa"
        Me.cmb_empresa.Size = New System.Drawing.Size(150, 20)
        Me.txt_empresa.Location = New System.Drawing.Point(852, 4)
        Me.txt_empresa.Name = "txt_empresa"
        Me.txt_empresa.Size = New System.Drawing.Size(40, 20)
        Me.chk_entrega.Location = New System.Drawing.Point(900, 4)
        Me.chk_entrega.Name = "chk_entrega"
        Me.chk_entrega.Size = New System.Drawing.Size(70, 20)
        Me.chk_entrega.Text = "Entrega"
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(4, 30)
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "filtro"
        Me.cmb_filtro.Location = New System.Drawing.Point(48, 27)
        Me.cmb_filtro.Name = "cmb_filtro"
        Me.cmb_filtro.Size = New System.Drawing.Size(110, 20)
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(166, 30)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "filtro inicial"
        Me.txt_filtro_inicial.Location = New System.Drawing.Point(258, 27)
        Me.txt_filtro_inicial.Name = "txt_filtro_inicial"
        Me.txt_filtro_inicial.Size = New System.Drawing.Size(130, 20)
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(396, 30)
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "filtro final"
        Me.txt_filtro_final.Location = New System.Drawing.Point(476, 27)
        Me.txt_filtro_final.Name = "txt_filtro_final"
        Me.txt_filtro_final.Size = New System.Drawing.Size(130, 20)
        Me.cmb_fornecedor.Location = New System.Drawing.Point(614, 27)
        Me.cmb_fornecedor.Name = "cmb_fornecedor"
        Me.cmb_fornecedor.Size = New System.Drawing.Size(150, 20)
        Me.cmb_forma_pagamento.Location = New System.Drawing.Point(772, 27)
        Me.cmb_forma_pagamento.Name = "cmb_forma_pagamento"
        Me.cmb_forma_pagamento.Size = New System.Drawing.Size(150, 20)
        Me.cmb_descricao_vendedor.Location = New System.Drawing.Point(930, 27)
        Me.cmb_descricao_vendedor.Name = "cmb_descricao_vendedor"
        Me.cmb_descricao_vendedor.Size = New System.Drawing.Size(150, 20)
        Me.btn_pesquisar.Location = New System.Drawing.Point(4, 48)
        Me.btn_pesquisar.Name = "btn_pesquisar"
        Me.btn_pesquisar.Size = New System.Drawing.Size(100, 22)
        Me.btn_pesquisar.Text = "Pesquisar"
        Me.Button1.Location = New System.Drawing.Point(107, 48)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 22)
        Me.Button1.Text = "Apurar resultado"
        Me.Button8.Location = New System.Drawing.Point(210, 48)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(100, 22)
        Me.Button8.Text = "Agenda"
        Me.Button9.Location = New System.Drawing.Point(313, 48)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(100, 22)
        Me.Button9.Text = "Liberação financeira"
        Me.bt_libera_montagem.Location = New System.Drawing.Point(416, 48)
        Me.bt_libera_montagem.Name = "bt_libera_montagem"
        Me.bt_libera_montagem.Size = New System.Drawing.Size(100, 22)
        Me.bt_libera_montagem.Text = "Libera montagem"
        Me.bt_custo_adicional.Location = New System.Drawing.Point(519, 48)
        Me.bt_custo_adicional.Name = "bt_custo_adicional"
        Me.bt_custo_adicional.Size = New System.Drawing.Size(100, 22)
        Me.bt_custo_adicional.Text = "Custo adicional"
        Me.bt_salva_geral.Location = New System.Drawing.Point(622, 48)
        Me.bt_salva_geral.Name = "bt_salva_geral"
        Me.bt_salva_geral.Size = New System.Drawing.Size(100, 22)
        Me.bt_salva_geral.Text = "Salvar"
        Me.bt_finalizado.Location = New System.Drawing.Point(725, 48)
        Me.bt_finalizado.Name = "bt_finalizado"
        Me.bt_finalizado.Size = New System.Drawing.Size(100, 22)
        Me.bt_finalizado.Text = "Finalizado"
        Me.bt_contrato_ok.Location = New System.Drawing.Point(828, 48)
        Me.bt_contrato_ok.Name = "bt_contrato_ok"
        Me.bt_contrato_ok.Size = New System.Drawing.Size(100, 22)
        Me.bt_contrato_ok.Text = "Contrato ok"
        Me.bt_segunda_via.Location = New System.Drawing.Point(931, 48)
        Me.bt_segunda_via.Name = "bt_segunda_via"
        Me.bt_segunda_via.Size = New System.Drawing.Size(100, 22)
        Me.bt_segunda_via.Text = "Segunda via"
        Me.bt_direcional.Location = New System.Drawing.Point(1034, 48)
        Me.bt_direcional.Name = "bt_direcional"
        Me.bt_direcional.Size = New System.Drawing.Size(100, 22)
        Me.bt_direcional.Text = "Direcional"
        Me.Button14.Location = New System.Drawing.Point(1137, 48)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(100, 22)
        Me.Button14.Text = "Button14"
        Me.bt_sair.Location = New System.Drawing.Point(1240, 48)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(100, 22)
        Me.bt_sair.Text = "Sair"
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.dt_data_inicial)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.dt_data_final)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txt_venda_inicial)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txt_venda_final)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.cmb_empresa)
        Me.Panel1.Controls.Add(Me.txt_empresa)
        Me.Panel1.Controls.Add(Me.chk_entrega)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.cmb_filtro)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.txt_filtro_inicial)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.txt_filtro_final)
        Me.Panel1.Controls.Add(Me.cmb_fornecedor)
        Me.Panel1.Controls.Add(Me.cmb_forma_pagamento)
        Me.Panel1.Controls.Add(Me.cmb_descricao_vendedor)
        Me.Panel1.Controls.Add(Me.btn_pesquisar)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Button8)
        Me.Panel1.Controls.Add(Me.Button9)
        Me.Panel1.Controls.Add(Me.bt_libera_montagem)
        Me.Panel1.Controls.Add(Me.bt_custo_adicional)
        Me.Panel1.Controls.Add(Me.bt_salva_geral)
        Me.Panel1.Controls.Add(Me.bt_finalizado)
        Me.Panel1.Controls.Add(Me.bt_contrato_ok)
        Me.Panel1.Controls.Add(Me.bt_segunda_via)
        Me.Panel1.Controls.Add(Me.bt_direcional)
        Me.Panel1.Controls.Add(Me.Button14)
        Me.Panel1.Controls.Add(Me.bt_sair)
        ' Shown by cmb_filtro_LostFocus when their filter is chosen.
        Me.cmb_fornecedor.Visible = False
        Me.cmb_forma_pagamento.Visible = False
        Me.cmb_descricao_vendedor.Visible = False
        Me.cmb_filtro.Items.AddRange(New Object() {"", "Nome", "Deposito", "Vendedor", "Forma Pagamento", "Fornecedor", "N.Ped.Fabrica"})
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With Me.ValorRevisado
            .HeaderText = "Revisado"
            .Name = "ValorRevisado"
            .Visible = False
            .Width = 60
        End With

        With DataGridViewCellStyle1
            .Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.Diferenca
            .DefaultCellStyle = DataGridViewCellStyle1
            .HeaderText = "Diferença"
            .Name = "Diferenca"
            .Visible = False
            .Width = 60
        End With
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle2
            .Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.PercDesc
            .DefaultCellStyle = DataGridViewCellStyle2
            .HeaderText = "%.Desc"
            .Name = "PercDesc"
            .Visible = False
            .Width = 40
        End With
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        With DataGridViewCellStyle3
            .Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.VlrVenda
            Me.VlrVenda.DefaultCellStyle = DataGridViewCellStyle3
            Me.VlrVenda.HeaderText = "Vlr.Venda"
            Me.VlrVenda.Name = "VlrVenda"
            Me.VlrVenda.ToolTipText = "Valor bruto do Planejado"
            Me.VlrVenda.Width = 60
        End With
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle4
            .Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.VlrLiquido
            .DefaultCellStyle = DataGridViewCellStyle4
            .HeaderText = "Vlr.Liquido"
            .Name = "VlrLiquido"
            .ToolTipText = "Valor liquido do Planejado"
            .Width = 60
        End With
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle5
            .Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.VlrPedidoFabrica
            .DefaultCellStyle = DataGridViewCellStyle5
            .HeaderText = "Vlr.Custo"
            .Name = "VlrPedidoFabrica"
            .ToolTipText = "Valor de custo do Planejado"
            .Width = 60
        End With
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle6
            .Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.MgLucro
            .DefaultCellStyle = DataGridViewCellStyle6
            .HeaderText = "% MK"
            .Name = "MgLucro"
            .ToolTipText = "Margem liquida pelo custo"
            .Width = 30
        End With
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle16
            .Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.markup1
            .DefaultCellStyle = DataGridViewCellStyle16
            .HeaderText = "% MK 1"
            .Name = "markup1"
            .Visible = False
            .Width = 30
        End With
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle7
            .Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.VlrVendaConvencional
            .DefaultCellStyle = DataGridViewCellStyle7
            .HeaderText = "Vlr.Conv."
            .Name = "VlrVendaConvencional"
            .ToolTipText = "Valor bruto dos convencionais"
            .Width = 60
        End With
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle9
            .Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.ValorLiquidoConvencional
            .DefaultCellStyle = DataGridViewCellStyle9
            .HeaderText = "Vlr.Liquido"
            .Name = "ValorLiquidoConvencional"
            .ToolTipText = "Valor líquido dos convencionais"
            .Width = 60
        End With
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle10
            .Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.VlrCustoConvencional
            .DefaultCellStyle = DataGridViewCellStyle10
            .HeaderText = "Vlr.Cust.Conv."
            .Name = "VlrCustoConvencional"
            .ToolTipText = "Valor de custo dos convencionais"
            .Width = 60
        End With
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle13
            .Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.MK01
            .DefaultCellStyle = DataGridViewCellStyle13
            .HeaderText = "% MK"
            .Name = "MK01"
            .Width = 30
        End With
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle14
            .Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.MK02
            .DefaultCellStyle = DataGridViewCellStyle14
            .HeaderText = "% MK1"
            .Name = "MK02"
            .ToolTipText = "Margem da venda liquida pelo valor de custo"
            .Visible = False
            .Width = 30
        End With
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle12
            .Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.VendamCusto
            .DefaultCellStyle = DataGridViewCellStyle12
            .HeaderText = "Venda - Custo"
            .Name = "VendamCusto"
            .ToolTipText = "Valor da soma do planejado + convencional - custos"
            .Width = 60
        End With
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        With DataGridViewCellStyle8
            .Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.BrutomCheio
            .DefaultCellStyle = DataGridViewCellStyle8
            .HeaderText = "Vlr.Bruto - Liq.(p)"
            .Name = "BrutomCheio"
            .ToolTipText = "Valor bruto - valor liquido"
            .Visible = False
            .Width = 60
        End With
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        With DataGridViewCellStyle36
            .BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.ComVendedor
            .DefaultCellStyle = DataGridViewCellStyle36
            .HeaderText = "Vlr.Vendedor(q)"
            .Name = "ComVendedor"
            .Visible = False
            .Width = 80
        End With
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle37
            .BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.VlrMontagem
            .DefaultCellStyle = DataGridViewCellStyle37
            .HeaderText = "Vlr.Montagem(r)"
            .Name = "VlrMontagem"
            .Visible = False
            .Width = 80
        End With
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        With DataGridViewCellStyle38
            .BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.VlrImpostos
            .DefaultCellStyle = DataGridViewCellStyle38
            .HeaderText = "Vlr.Impostos(s)"
            .Name = "VlrImpostos"
            .Visible = False
            .Width = 80
        End With
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle39
            .BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.Vlrdiversos
            .DefaultCellStyle = DataGridViewCellStyle39
            .HeaderText = "Vlr.Diversos(t)"
            .Name = "Vlrdiversos"
            .Visible = False
            .Width = 80
        End With


        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle40
            .BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.VlrTotal
            .DefaultCellStyle = DataGridViewCellStyle40
            .HeaderText = "Vlr.Total"
            .Name = "VlrTotal"
            .ToolTipText = "Valor das despesas com vendedor, montador, impostos e outros"
            .Visible = False
            .Width = 60
        End With
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle41
            .Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            .BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.VendaMarginal
            .DefaultCellStyle = DataGridViewCellStyle41
            .HeaderText = "Vlr.Marg"
            .Name = "VendaMarginal"
            .ToolTipText = "Margem de contribuição"
            .Width = 57
        End With

        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        'verificação da entrega
        With DataGridViewCellStyle42
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.MercEntregue
            .DefaultCellStyle = DataGridViewCellStyle42
            .HeaderText = "Entregue"
            .Name = "MercEntregue"
            .ToolTipText = "Produto entregue?"
            .Width = 23
        End With

        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        'verificação do pagamento
        With DataGridViewCellStyle43
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.PedPago
            .DefaultCellStyle = DataGridViewCellStyle43
            .HeaderText = "Pago"
            .Name = "PedPago"
            .ToolTipText = "Produto pago?"
            .Width = 23
        End With

        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle44
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.Deposito
            .DefaultCellStyle = DataGridViewCellStyle44
            .HeaderText = "Deposito"
            .Name = "Deposito"
            .ToolTipText = "Em qual depósito"
            .Visible = False
            .Width = 55
        End With
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle45
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.Volume
            .DefaultCellStyle = DataGridViewCellStyle45
            .HeaderText = "Vol"
            .Name = "Volume"
            .ToolTipText = "Quantidade de volume"
            .Visible = False
            .Width = 35
        End With
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle46
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.empresa
            .DefaultCellStyle = DataGridViewCellStyle46
            .HeaderText = "Nome da Loja"
            .Name = "empresa"
            .ToolTipText = "Nome da loja"
            .Visible = False
            .Width = 150
        End With
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle47
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.LiberacaoFinanceira
            .DefaultCellStyle = DataGridViewCellStyle47
            .HeaderText = "Fin"
            .Name = "LiberacaoFinanceira"
            .ToolTipText = "Recebido valores pelo financeiro?"
            .Width = 23
        End With
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle48
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.Montagem
            .DefaultCellStyle = DataGridViewCellStyle48
            .HeaderText = "Mont"
            .Name = "Montagem"
            .ToolTipText = "Liberado para montagem?"
            .Width = 26
        End With
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle49
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.finalizado
            .DefaultCellStyle = DataGridViewCellStyle49
            .HeaderText = "Ter"
            .Name = "finalizado"
            .ToolTipText = "Etapas da venda finalizadas?"
            .Visible = False
            .Width = 23
        End With
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle50
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.Contrato_ok
            .DefaultCellStyle = DataGridViewCellStyle50
            .HeaderText = "Cont.Ok."
            .Name = "Contrato_ok"
            .ToolTipText = "Contrato recebido?"
            .Width = 23
        End With
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle51
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.DtEntrega
            .DefaultCellStyle = DataGridViewCellStyle51
            .HeaderText = "Dt.Ent."
            .Name = "DtEntrega"
            .ToolTipText = "Data da entrega"
            .Width = 55
        End With
        With Me.Conv
            .HeaderText = "Conv"
            .Name = "Conv"
            .Visible = False
            .Width = 30
        End With

        Dim DataGridViewCellStyle51Y As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle51Y
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.QuantidadeAmbiente
            .DefaultCellStyle = DataGridViewCellStyle51Y
            .HeaderText = "QA"
            .Name = "QuantidadeAmbiente"
            .ToolTipText = "Quantidade de ambientes"
            .Width = 25
        End With
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle52
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.LancadoPromob
            .DefaultCellStyle = DataGridViewCellStyle52
            .HeaderText = "LP"
            .Name = "LancadoPromob"
            .ToolTipText = "Valores do promob informado?"
            .Width = 22
        End With

        Dim DataGridViewCellStyle52Y As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle52Y
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.RevisadoPromob
            .DefaultCellStyle = DataGridViewCellStyle52Y
            .HeaderText = "RP"
            .Name = "RevisadoPromob"
            .ToolTipText = "Valor de revisão do promob"
            .Width = 22
        End With

        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle53
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.ProdutoEstoque
            .DefaultCellStyle = DataGridViewCellStyle53
            .HeaderText = "PR"
            .Name = "ProdutoEstoque"
            .ToolTipText = "Produto Recebido"
            .Width = 22
        End With
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        With DataGridViewCellStyle54
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End With
        With Me.AmbienteMontado
            .DefaultCellStyle = DataGridViewCellStyle54
            .HeaderText = "AM"
            .Name = "AmbienteMontado"
            .ToolTipText = "Ambientes montados"
            .Width = 22
        End With
        With Me.EF
            .HeaderText = "EF"
            .Name = "EF"
            .Visible = False
        End With
        With Me.QV
            .HeaderText = "QV"
            .Name = "QV"
            .ToolTipText = "Quantidade de Volumes"
            .Width = 22
        End With
        With Me.Montador
            .HeaderText = "Montador"
            .Name = "Montador"
            .Width = 250
        End With
        With Me.VendaCancelada
            .HeaderText = "VC"
            .Name = "VendaCancelada"
            .ToolTipText = "Informa se a venda é cancelada"
            .Width = 20
        End With


        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Controls.Add(Me.TabPage13)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage14)
        Me.TabControl1.Controls.Add(Me.TabPage17)
        Me.TabControl1.Controls.Add(Me.TabPage18)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Location = New System.Drawing.Point(8, 75)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1343, 608)
        Me.TabControl1.TabIndex = 53
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lbl_nome_do_computador)
        Me.TabPage1.Controls.Add(Me.Label61)
        Me.TabPage1.Controls.Add(Me.lbl_venda_relacionada)
        Me.TabPage1.Controls.Add(Me.BT_FB)
        Me.TabPage1.Controls.Add(Me.Button17)
        Me.TabPage1.Controls.Add(Me.Button16)
        Me.TabPage1.Controls.Add(Me.dbg_venda_b)
        Me.TabPage1.Controls.Add(Me.DBG_VENCIMENTOS)
        Me.TabPage1.Controls.Add(Me.txt_observacao_geral)
        Me.TabPage1.Controls.Add(Me.Label45)
        Me.TabPage1.Controls.Add(Me.Panel11)
        Me.TabPage1.Controls.Add(Me.txt_codigo_venda)
        Me.TabPage1.Controls.Add(Me.Label44)
        Me.TabPage1.Controls.Add(Me.txt_id_orcamento)
        Me.TabPage1.Controls.Add(Me.Label43)
        Me.TabPage1.Controls.Add(Me.txt_id_atendimento)
        Me.TabPage1.Controls.Add(Me.Label42)
        Me.TabPage1.Controls.Add(Me.txt_coeficiente_cp)
        Me.TabPage1.Controls.Add(Me.Label41)
        Me.TabPage1.Controls.Add(Me.txt_descricao_fp)
        Me.TabPage1.Controls.Add(Me.Label40)
        Me.TabPage1.Controls.Add(Me.txt_descricao_cp)
        Me.TabPage1.Controls.Add(Me.Label39)
        Me.TabPage1.Controls.Add(Me.txt_previsao_entrega)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TabPage1.Controls.Add(Me.txt_vendedor)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.dbg_venda)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1335, 582)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Geral"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lbl_nome_do_computador
        '
        Me.lbl_nome_do_computador.AutoSize = True
        Me.lbl_nome_do_computador.Location = New System.Drawing.Point(1076, 523)
        Me.lbl_nome_do_computador.Name = "lbl_nome_do_computador"
        Me.lbl_nome_do_computador.Size = New System.Drawing.Size(110, 13)
        Me.lbl_nome_do_computador.TabIndex = 80
        Me.lbl_nome_do_computador.Text = "Nome do Computador"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(954, 523)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(115, 13)
        Me.Label61.TabIndex = 79
        Me.Label61.Text = "Computador de Origem"
        '
        'lbl_venda_relacionada
        '
        Me.lbl_venda_relacionada.BackColor = System.Drawing.Color.Navy
        Me.lbl_venda_relacionada.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_venda_relacionada.ForeColor = System.Drawing.Color.White
        Me.lbl_venda_relacionada.Location = New System.Drawing.Point(421, 336)
        Me.lbl_venda_relacionada.Name = "lbl_venda_relacionada"
        Me.lbl_venda_relacionada.Size = New System.Drawing.Size(426, 18)
        Me.lbl_venda_relacionada.TabIndex = 78
        Me.lbl_venda_relacionada.Visible = False
        '
        'BT_FB
        '
        Me.BT_FB.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BT_FB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BT_FB.ForeColor = System.Drawing.Color.White
        Me.BT_FB.Location = New System.Drawing.Point(854, 519)
        Me.BT_FB.Name = "BT_FB"
        Me.BT_FB.Size = New System.Drawing.Size(88, 23)
        Me.BT_FB.TabIndex = 77
        Me.BT_FB.Text = "Feedback"
        Me.BT_FB.UseVisualStyleBackColor = False
        Me.BT_FB.Visible = False
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.SteelBlue
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.ForeColor = System.Drawing.Color.White
        Me.Button17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button17.Location = New System.Drawing.Point(756, 356)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(91, 23)
        Me.Button17.TabIndex = 76
        Me.Button17.Text = "Ajustar FORN"
        Me.Button17.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.Red
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.White
        Me.Button16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button16.Location = New System.Drawing.Point(644, 356)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(106, 23)
        Me.Button16.TabIndex = 75
        Me.Button16.Text = "Conta Corrente"
        Me.Button16.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button16.UseVisualStyleBackColor = False
        '
        'dbg_venda_b
        '
        Me.dbg_venda_b.BackgroundColor = System.Drawing.Color.White
        Me.dbg_venda_b.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_venda_b.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.idInt, Me.QuantidadeUnitario, Me.DescricaoProduto, Me.Npedfab, Me.VlrCusto, Me.Margem0, Me.VlrPromob, Me.VlrRevisado, Me.DiferencaUnitaria, Me.PercDescontoUnitario, Me.PercMarkupInd, Me.VlrVendaUnit, Me.DepositoUnit, Me.VolumeUnit, Me.Recebedor, Me.Fornecedor, Me.ProdComprado, Me.Complemento, Me.IdVendaB, Me.NFiscal, Me.AmbienteMontadoVendaB, Me.MontadorB, Me.DataChegadamercadoria, Me.idfamilia})
        Me.dbg_venda_b.Location = New System.Drawing.Point(1, 381)
        Me.dbg_venda_b.Name = "dbg_venda_b"
        Me.dbg_venda_b.Size = New System.Drawing.Size(847, 161)
        Me.dbg_venda_b.TabIndex = 73
        '
        'idInt
        '
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle59.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idInt.DefaultCellStyle = DataGridViewCellStyle59
        Me.idInt.HeaderText = "Id"
        Me.idInt.Name = "idInt"
        Me.idInt.Width = 30
        '
        'QuantidadeUnitario
        '
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle60.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuantidadeUnitario.DefaultCellStyle = DataGridViewCellStyle60
        Me.QuantidadeUnitario.HeaderText = "Qtd"
        Me.QuantidadeUnitario.Name = "QuantidadeUnitario"
        Me.QuantidadeUnitario.Width = 30
        '
        'DescricaoProduto
        '
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle61.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescricaoProduto.DefaultCellStyle = DataGridViewCellStyle61
        Me.DescricaoProduto.HeaderText = "Produto"
        Me.DescricaoProduto.Name = "DescricaoProduto"
        Me.DescricaoProduto.Width = 128
        '
        'Npedfab
        '
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle62.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Npedfab.DefaultCellStyle = DataGridViewCellStyle62
        Me.Npedfab.HeaderText = "N.Ped.Fab."
        Me.Npedfab.Name = "Npedfab"
        Me.Npedfab.Width = 65
        '
        'VlrCusto
        '
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle63.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VlrCusto.DefaultCellStyle = DataGridViewCellStyle63
        Me.VlrCusto.HeaderText = "Vlr.custo"
        Me.VlrCusto.Name = "VlrCusto"
        Me.VlrCusto.Width = 57
        '
        'Margem0
        '
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle64.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margem0.DefaultCellStyle = DataGridViewCellStyle64
        Me.Margem0.HeaderText = "% Marg"
        Me.Margem0.Name = "Margem0"
        Me.Margem0.Width = 50
        '
        'VlrPromob
        '
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle65.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VlrPromob.DefaultCellStyle = DataGridViewCellStyle65
        Me.VlrPromob.HeaderText = "Vlr.promob"
        Me.VlrPromob.Name = "VlrPromob"
        Me.VlrPromob.Width = 57
        '
        'VlrRevisado
        '
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle66.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VlrRevisado.DefaultCellStyle = DataGridViewCellStyle66
        Me.VlrRevisado.HeaderText = "Vlr.revisado"
        Me.VlrRevisado.Name = "VlrRevisado"
        Me.VlrRevisado.Width = 57
        '
        'DiferencaUnitaria
        '
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle67.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiferencaUnitaria.DefaultCellStyle = DataGridViewCellStyle67
        Me.DiferencaUnitaria.HeaderText = "Diferença"
        Me.DiferencaUnitaria.Name = "DiferencaUnitaria"
        Me.DiferencaUnitaria.Width = 57
        '
        'PercDescontoUnitario
        '
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle68.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercDescontoUnitario.DefaultCellStyle = DataGridViewCellStyle68
        Me.PercDescontoUnitario.HeaderText = "%Desc"
        Me.PercDescontoUnitario.Name = "PercDescontoUnitario"
        Me.PercDescontoUnitario.Width = 65
        '
        'PercMarkupInd
        '
        Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle69.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercMarkupInd.DefaultCellStyle = DataGridViewCellStyle69
        Me.PercMarkupInd.HeaderText = "% Mk"
        Me.PercMarkupInd.Name = "PercMarkupInd"
        Me.PercMarkupInd.Width = 40
        '
        'VlrVendaUnit
        '
        Dim DataGridViewCellStyle70 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle70.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VlrVendaUnit.DefaultCellStyle = DataGridViewCellStyle70
        Me.VlrVendaUnit.HeaderText = "Vlr.Venda"
        Me.VlrVendaUnit.Name = "VlrVendaUnit"
        Me.VlrVendaUnit.Width = 65
        '
        'DepositoUnit
        '
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle71.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DepositoUnit.DefaultCellStyle = DataGridViewCellStyle71
        Me.DepositoUnit.HeaderText = "Deposito"
        Me.DepositoUnit.Name = "DepositoUnit"
        Me.DepositoUnit.Width = 53
        '
        'VolumeUnit
        '
        Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle72.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VolumeUnit.DefaultCellStyle = DataGridViewCellStyle72
        Me.VolumeUnit.HeaderText = "Vol."
        Me.VolumeUnit.Name = "VolumeUnit"
        Me.VolumeUnit.Width = 30
        '
        'Recebedor
        '
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle73.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recebedor.DefaultCellStyle = DataGridViewCellStyle73
        Me.Recebedor.HeaderText = "Recebedor"
        Me.Recebedor.Name = "Recebedor"
        Me.Recebedor.Width = 120
        '
        'Fornecedor
        '
        Dim DataGridViewCellStyle74 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle74.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fornecedor.DefaultCellStyle = DataGridViewCellStyle74
        Me.Fornecedor.HeaderText = "Fornecedor"
        Me.Fornecedor.Name = "Fornecedor"
        Me.Fornecedor.Width = 90
        '
        'ProdComprado
        '
        Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle75.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProdComprado.DefaultCellStyle = DataGridViewCellStyle75
        Me.ProdComprado.HeaderText = "Comprado?"
        Me.ProdComprado.Name = "ProdComprado"
        Me.ProdComprado.Width = 50
        '
        'Complemento
        '
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle76.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Complemento.DefaultCellStyle = DataGridViewCellStyle76
        Me.Complemento.HeaderText = "Complemento"
        Me.Complemento.Name = "Complemento"
        Me.Complemento.Width = 140
        '
        'IdVendaB
        '
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle77.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdVendaB.DefaultCellStyle = DataGridViewCellStyle77
        Me.IdVendaB.HeaderText = "Id Venda"
        Me.IdVendaB.Name = "IdVendaB"
        Me.IdVendaB.Width = 60
        '
        'NFiscal
        '
        Me.NFiscal.HeaderText = "N.Fiscal"
        Me.NFiscal.Name = "NFiscal"
        '
        'AmbienteMontadoVendaB
        '
        Me.AmbienteMontadoVendaB.HeaderText = "AM"
        Me.AmbienteMontadoVendaB.Name = "AmbienteMontadoVendaB"
        Me.AmbienteMontadoVendaB.ToolTipText = "Ambiente Montado"
        Me.AmbienteMontadoVendaB.Width = 25
        '
        'MontadorB
        '
        Me.MontadorB.HeaderText = "Montador"
        Me.MontadorB.Name = "MontadorB"
        Me.MontadorB.ToolTipText = "Montador do ambiente"
        Me.MontadorB.Width = 200
        '
        'DataChegadamercadoria
        '
        Dim DataGridViewCellStyle80 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataChegadamercadoria.DefaultCellStyle = DataGridViewCellStyle80
        Me.DataChegadamercadoria.HeaderText = "Dt.Chegada"
        Me.DataChegadamercadoria.Name = "DataChegadamercadoria"
        '
        'idfamilia
        '
        Me.idfamilia.HeaderText = "idfamilia"
        Me.idfamilia.Name = "idfamilia"
        Me.idfamilia.Visible = False
        '
        'DBG_VENCIMENTOS
        '
        Me.DBG_VENCIMENTOS.AllowUserToAddRows = False
        Me.DBG_VENCIMENTOS.AllowUserToDeleteRows = False
        Me.DBG_VENCIMENTOS.AllowUserToResizeColumns = False
        Me.DBG_VENCIMENTOS.AllowUserToResizeRows = False
        Me.DBG_VENCIMENTOS.BackgroundColor = System.Drawing.Color.White
        Me.DBG_VENCIMENTOS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DBG_VENCIMENTOS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DBG_VENCIMENTOS.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.parcela, Me.valor, Me.vencimento, Me.Falta})
        Me.DBG_VENCIMENTOS.Location = New System.Drawing.Point(853, 314)
        Me.DBG_VENCIMENTOS.Name = "DBG_VENCIMENTOS"
        Me.DBG_VENCIMENTOS.Size = New System.Drawing.Size(472, 199)
        Me.DBG_VENCIMENTOS.TabIndex = 74
        '
        'parcela
        '
        Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle81.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.parcela.DefaultCellStyle = DataGridViewCellStyle81
        Me.parcela.HeaderText = "Parcela"
        Me.parcela.Name = "parcela"
        Me.parcela.Width = 50
        '
        'valor
        '
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle82.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valor.DefaultCellStyle = DataGridViewCellStyle82
        Me.valor.HeaderText = "Valor"
        Me.valor.Name = "valor"
        Me.valor.Width = 50
        '
        'vencimento
        '
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle83.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vencimento.DefaultCellStyle = DataGridViewCellStyle83
        Me.vencimento.HeaderText = "Vencimento"
        Me.vencimento.Name = "vencimento"
        Me.vencimento.Width = 65
        '
        'Falta
        '
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle84.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Falta.DefaultCellStyle = DataGridViewCellStyle84
        Me.Falta.HeaderText = "Falta"
        Me.Falta.Name = "Falta"
        Me.Falta.Width = 300
        '
        'txt_observacao_geral
        '
        Me.txt_observacao_geral.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_observacao_geral.Location = New System.Drawing.Point(77, 358)
        Me.txt_observacao_geral.Name = "txt_observacao_geral"
        Me.txt_observacao_geral.Size = New System.Drawing.Size(563, 20)
        Me.txt_observacao_geral.TabIndex = 72
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(5, 361)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(65, 13)
        Me.Label45.TabIndex = 71
        Me.Label45.Text = "Observação"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.txt_valor_total_venda)
        Me.Panel11.Controls.Add(Me.lbl_soma_valor_custo_convencional)
        Me.Panel11.Controls.Add(Me.lbl_soma_valor_liquido_convencional)
        Me.Panel11.Controls.Add(Me.lbl_soma_valor_venda_convencional)
        Me.Panel11.Controls.Add(Me.lbl_soma_valor_custo_venda)
        Me.Panel11.Controls.Add(Me.Label46)
        Me.Panel11.Controls.Add(Me.lbl_soma_valor_margem)
        Me.Panel11.Controls.Add(Me.lbl_soma_valor_custo_impostos)
        Me.Panel11.Controls.Add(Me.lbl_soma_valor_custo)
        Me.Panel11.Controls.Add(Me.lbl_soma_valor_liquido)
        Me.Panel11.Controls.Add(Me.lbl_soma_valor_venda)
        Me.Panel11.Controls.Add(Me.lbl_soma_valor_diferenca)
        Me.Panel11.Controls.Add(Me.lbl_soma_valor_revisado)
        Me.Panel11.Controls.Add(Me.lbl_soma_valor_promob)
        Me.Panel11.Location = New System.Drawing.Point(2, 289)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(1323, 21)
        Me.Panel11.TabIndex = 70
        '
        'txt_valor_total_venda
        '
        Me.txt_valor_total_venda.BackColor = System.Drawing.Color.SteelBlue
        Me.txt_valor_total_venda.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_valor_total_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_total_venda.ForeColor = System.Drawing.Color.White
        Me.txt_valor_total_venda.Location = New System.Drawing.Point(288, 2)
        Me.txt_valor_total_venda.Name = "txt_valor_total_venda"
        Me.txt_valor_total_venda.Size = New System.Drawing.Size(71, 13)
        Me.txt_valor_total_venda.TabIndex = 22
        Me.txt_valor_total_venda.Text = "0,00"
        Me.txt_valor_total_venda.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_soma_valor_custo_convencional
        '
        Me.lbl_soma_valor_custo_convencional.BackColor = System.Drawing.Color.SteelBlue
        Me.lbl_soma_valor_custo_convencional.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbl_soma_valor_custo_convencional.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_soma_valor_custo_convencional.ForeColor = System.Drawing.Color.White
        Me.lbl_soma_valor_custo_convencional.Location = New System.Drawing.Point(708, 2)
        Me.lbl_soma_valor_custo_convencional.Name = "lbl_soma_valor_custo_convencional"
        Me.lbl_soma_valor_custo_convencional.Size = New System.Drawing.Size(54, 13)
        Me.lbl_soma_valor_custo_convencional.TabIndex = 21
        Me.lbl_soma_valor_custo_convencional.Text = "0,00"
        Me.lbl_soma_valor_custo_convencional.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_soma_valor_liquido_convencional
        '
        Me.lbl_soma_valor_liquido_convencional.BackColor = System.Drawing.Color.SteelBlue
        Me.lbl_soma_valor_liquido_convencional.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbl_soma_valor_liquido_convencional.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_soma_valor_liquido_convencional.ForeColor = System.Drawing.Color.White
        Me.lbl_soma_valor_liquido_convencional.Location = New System.Drawing.Point(634, 2)
        Me.lbl_soma_valor_liquido_convencional.Name = "lbl_soma_valor_liquido_convencional"
        Me.lbl_soma_valor_liquido_convencional.Size = New System.Drawing.Size(61, 13)
        Me.lbl_soma_valor_liquido_convencional.TabIndex = 20
        Me.lbl_soma_valor_liquido_convencional.Text = "0,00"
        Me.lbl_soma_valor_liquido_convencional.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_soma_valor_venda_convencional
        '
        Me.lbl_soma_valor_venda_convencional.BackColor = System.Drawing.Color.SteelBlue
        Me.lbl_soma_valor_venda_convencional.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbl_soma_valor_venda_convencional.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_soma_valor_venda_convencional.ForeColor = System.Drawing.Color.White
        Me.lbl_soma_valor_venda_convencional.Location = New System.Drawing.Point(568, 2)
        Me.lbl_soma_valor_venda_convencional.Name = "lbl_soma_valor_venda_convencional"
        Me.lbl_soma_valor_venda_convencional.Size = New System.Drawing.Size(62, 13)
        Me.lbl_soma_valor_venda_convencional.TabIndex = 19
        Me.lbl_soma_valor_venda_convencional.Text = "0,00"
        Me.lbl_soma_valor_venda_convencional.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_soma_valor_custo_venda
        '
        Me.lbl_soma_valor_custo_venda.BackColor = System.Drawing.Color.SteelBlue
        Me.lbl_soma_valor_custo_venda.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbl_soma_valor_custo_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_soma_valor_custo_venda.ForeColor = System.Drawing.Color.White
        Me.lbl_soma_valor_custo_venda.Location = New System.Drawing.Point(874, 2)
        Me.lbl_soma_valor_custo_venda.Name = "lbl_soma_valor_custo_venda"
        Me.lbl_soma_valor_custo_venda.Size = New System.Drawing.Size(65, 13)
        Me.lbl_soma_valor_custo_venda.TabIndex = 15
        Me.lbl_soma_valor_custo_venda.Text = "0,00"
        Me.lbl_soma_valor_custo_venda.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lbl_soma_valor_custo_venda.Visible = False
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.SteelBlue
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Location = New System.Drawing.Point(244, 2)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(42, 13)
        Me.Label46.TabIndex = 18
        Me.Label46.Text = "Totais"
        '
        'lbl_soma_valor_margem
        '
        Me.lbl_soma_valor_margem.BackColor = System.Drawing.Color.SteelBlue
        Me.lbl_soma_valor_margem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbl_soma_valor_margem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_soma_valor_margem.ForeColor = System.Drawing.Color.White
        Me.lbl_soma_valor_margem.Location = New System.Drawing.Point(985, 2)
        Me.lbl_soma_valor_margem.Name = "lbl_soma_valor_margem"
        Me.lbl_soma_valor_margem.Size = New System.Drawing.Size(63, 13)
        Me.lbl_soma_valor_margem.TabIndex = 17
        Me.lbl_soma_valor_margem.Text = "0,00"
        Me.lbl_soma_valor_margem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lbl_soma_valor_margem.Visible = False
        '
        'lbl_soma_valor_custo_impostos
        '
        Me.lbl_soma_valor_custo_impostos.BackColor = System.Drawing.Color.SteelBlue
        Me.lbl_soma_valor_custo_impostos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbl_soma_valor_custo_impostos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_soma_valor_custo_impostos.ForeColor = System.Drawing.Color.White
        Me.lbl_soma_valor_custo_impostos.Location = New System.Drawing.Point(916, 2)
        Me.lbl_soma_valor_custo_impostos.Name = "lbl_soma_valor_custo_impostos"
        Me.lbl_soma_valor_custo_impostos.Size = New System.Drawing.Size(63, 13)
        Me.lbl_soma_valor_custo_impostos.TabIndex = 16
        Me.lbl_soma_valor_custo_impostos.Text = "0,00"
        Me.lbl_soma_valor_custo_impostos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lbl_soma_valor_custo_impostos.Visible = False
        '
        'lbl_soma_valor_custo
        '
        Me.lbl_soma_valor_custo.BackColor = System.Drawing.Color.SteelBlue
        Me.lbl_soma_valor_custo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbl_soma_valor_custo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_soma_valor_custo.ForeColor = System.Drawing.Color.White
        Me.lbl_soma_valor_custo.Location = New System.Drawing.Point(490, 2)
        Me.lbl_soma_valor_custo.Name = "lbl_soma_valor_custo"
        Me.lbl_soma_valor_custo.Size = New System.Drawing.Size(59, 13)
        Me.lbl_soma_valor_custo.TabIndex = 14
        Me.lbl_soma_valor_custo.Text = "0,00"
        Me.lbl_soma_valor_custo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_soma_valor_liquido
        '
        Me.lbl_soma_valor_liquido.BackColor = System.Drawing.Color.SteelBlue
        Me.lbl_soma_valor_liquido.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbl_soma_valor_liquido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_soma_valor_liquido.ForeColor = System.Drawing.Color.White
        Me.lbl_soma_valor_liquido.Location = New System.Drawing.Point(431, 2)
        Me.lbl_soma_valor_liquido.Name = "lbl_soma_valor_liquido"
        Me.lbl_soma_valor_liquido.Size = New System.Drawing.Size(51, 13)
        Me.lbl_soma_valor_liquido.TabIndex = 13
        Me.lbl_soma_valor_liquido.Text = "0,00"
        Me.lbl_soma_valor_liquido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_soma_valor_venda
        '
        Me.lbl_soma_valor_venda.BackColor = System.Drawing.Color.SteelBlue
        Me.lbl_soma_valor_venda.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbl_soma_valor_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_soma_valor_venda.ForeColor = System.Drawing.Color.White
        Me.lbl_soma_valor_venda.Location = New System.Drawing.Point(360, 2)
        Me.lbl_soma_valor_venda.Name = "lbl_soma_valor_venda"
        Me.lbl_soma_valor_venda.Size = New System.Drawing.Size(65, 13)
        Me.lbl_soma_valor_venda.TabIndex = 12
        Me.lbl_soma_valor_venda.Text = "0,00"
        Me.lbl_soma_valor_venda.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_soma_valor_diferenca
        '
        Me.lbl_soma_valor_diferenca.BackColor = System.Drawing.Color.SteelBlue
        Me.lbl_soma_valor_diferenca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_soma_valor_diferenca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_soma_valor_diferenca.ForeColor = System.Drawing.Color.White
        Me.lbl_soma_valor_diferenca.Location = New System.Drawing.Point(193, 2)
        Me.lbl_soma_valor_diferenca.Name = "lbl_soma_valor_diferenca"
        Me.lbl_soma_valor_diferenca.Size = New System.Drawing.Size(61, 20)
        Me.lbl_soma_valor_diferenca.TabIndex = 11
        Me.lbl_soma_valor_diferenca.Text = "0,00"
        Me.lbl_soma_valor_diferenca.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lbl_soma_valor_diferenca.Visible = False
        '
        'lbl_soma_valor_revisado
        '
        Me.lbl_soma_valor_revisado.BackColor = System.Drawing.Color.SteelBlue
        Me.lbl_soma_valor_revisado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_soma_valor_revisado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_soma_valor_revisado.ForeColor = System.Drawing.Color.White
        Me.lbl_soma_valor_revisado.Location = New System.Drawing.Point(129, 2)
        Me.lbl_soma_valor_revisado.Name = "lbl_soma_valor_revisado"
        Me.lbl_soma_valor_revisado.Size = New System.Drawing.Size(65, 20)
        Me.lbl_soma_valor_revisado.TabIndex = 10
        Me.lbl_soma_valor_revisado.Text = "0,00"
        Me.lbl_soma_valor_revisado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lbl_soma_valor_revisado.Visible = False
        '
        'lbl_soma_valor_promob
        '
        Me.lbl_soma_valor_promob.BackColor = System.Drawing.Color.SteelBlue
        Me.lbl_soma_valor_promob.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_soma_valor_promob.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_soma_valor_promob.ForeColor = System.Drawing.Color.White
        Me.lbl_soma_valor_promob.Location = New System.Drawing.Point(65, 2)
        Me.lbl_soma_valor_promob.Name = "lbl_soma_valor_promob"
        Me.lbl_soma_valor_promob.Size = New System.Drawing.Size(65, 20)
        Me.lbl_soma_valor_promob.TabIndex = 9
        Me.lbl_soma_valor_promob.Text = "0,00"
        Me.lbl_soma_valor_promob.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lbl_soma_valor_promob.Visible = False
        '
        'txt_codigo_venda
        '
        Me.txt_codigo_venda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_codigo_venda.Location = New System.Drawing.Point(333, 336)
        Me.txt_codigo_venda.Name = "txt_codigo_venda"
        Me.txt_codigo_venda.Size = New System.Drawing.Size(82, 20)
        Me.txt_codigo_venda.TabIndex = 69
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(292, 339)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(26, 13)
        Me.Label44.TabIndex = 68
        Me.Label44.Text = "Ven"
        '
        'txt_id_orcamento
        '
        Me.txt_id_orcamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_orcamento.Location = New System.Drawing.Point(204, 336)
        Me.txt_id_orcamento.Name = "txt_id_orcamento"
        Me.txt_id_orcamento.Size = New System.Drawing.Size(82, 20)
        Me.txt_id_orcamento.TabIndex = 67
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(174, 339)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(24, 13)
        Me.Label43.TabIndex = 66
        Me.Label43.Text = "Orç"
        '
        'txt_id_atendimento
        '
        Me.txt_id_atendimento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_atendimento.Location = New System.Drawing.Point(421, 336)
        Me.txt_id_atendimento.Name = "txt_id_atendimento"
        Me.txt_id_atendimento.Size = New System.Drawing.Size(82, 20)
        Me.txt_id_atendimento.TabIndex = 65
        Me.txt_id_atendimento.Visible = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(149, 339)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(23, 13)
        Me.Label42.TabIndex = 64
        Me.Label42.Text = "Ate"
        Me.Label42.Visible = False
        '
        'txt_coeficiente_cp
        '
        Me.txt_coeficiente_cp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_coeficiente_cp.Location = New System.Drawing.Point(77, 336)
        Me.txt_coeficiente_cp.Name = "txt_coeficiente_cp"
        Me.txt_coeficiente_cp.Size = New System.Drawing.Size(66, 20)
        Me.txt_coeficiente_cp.TabIndex = 63
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(49, 339)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(22, 13)
        Me.Label41.TabIndex = 62
        Me.Label41.Text = "I.F."
        '
        'txt_descricao_fp
        '
        Me.txt_descricao_fp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_descricao_fp.Location = New System.Drawing.Point(515, 314)
        Me.txt_descricao_fp.Name = "txt_descricao_fp"
        Me.txt_descricao_fp.Size = New System.Drawing.Size(125, 20)
        Me.txt_descricao_fp.TabIndex = 61
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(439, 317)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(79, 13)
        Me.Label40.TabIndex = 60
        Me.Label40.Text = "Forma de Pgto."
        '
        'txt_descricao_cp
        '
        Me.txt_descricao_cp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_descricao_cp.Location = New System.Drawing.Point(708, 315)
        Me.txt_descricao_cp.Name = "txt_descricao_cp"
        Me.txt_descricao_cp.Size = New System.Drawing.Size(139, 20)
        Me.txt_descricao_cp.TabIndex = 59
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(646, 317)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(60, 13)
        Me.Label39.TabIndex = 58
        Me.Label39.Text = "Cond.Pgto."
        '
        'txt_previsao_entrega
        '
        Me.txt_previsao_entrega.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_previsao_entrega.Location = New System.Drawing.Point(334, 314)
        Me.txt_previsao_entrega.Name = "txt_previsao_entrega"
        Me.txt_previsao_entrega.Size = New System.Drawing.Size(100, 20)
        Me.txt_previsao_entrega.TabIndex = 57
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(272, 317)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(62, 13)
        Me.Label38.TabIndex = 56
        Me.Label38.Text = "Prev de ent"
        '
        'txt_vendedor
        '
        Me.txt_vendedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_vendedor.Location = New System.Drawing.Point(77, 314)
        Me.txt_vendedor.Name = "txt_vendedor"
        Me.txt_vendedor.Size = New System.Drawing.Size(189, 20)
        Me.txt_vendedor.TabIndex = 55
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(5, 316)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(53, 13)
        Me.Label34.TabIndex = 54
        Me.Label34.Text = "Vendedor"
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.Panel12)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(1335, 582)
        Me.TabPage11.TabIndex = 7
        Me.TabPage11.Text = "Assistências"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.White
        Me.Panel12.Controls.Add(Me.chk_assistencia__em_espera)
        Me.Panel12.Controls.Add(Me.bt_pesquisa_assistencia)
        Me.Panel12.Controls.Add(Me.Button10)
        Me.Panel12.Controls.Add(Me.dbg_assistencia_pendente)
        Me.Panel12.Controls.Add(Me.Label32)
        Me.Panel12.Location = New System.Drawing.Point(6, 14)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1303, 521)
        Me.Panel12.TabIndex = 3
        '
        'chk_assistencia__em_espera
        '
        Me.chk_assistencia__em_espera.AutoSize = True
        Me.chk_assistencia__em_espera.Location = New System.Drawing.Point(318, 14)
        Me.chk_assistencia__em_espera.Name = "chk_assistencia__em_espera"
        Me.chk_assistencia__em_espera.Size = New System.Drawing.Size(230, 17)
        Me.chk_assistencia__em_espera.TabIndex = 4
        Me.chk_assistencia__em_espera.Text = "Carregar somente assistência em ESPERA."
        Me.chk_assistencia__em_espera.UseVisualStyleBackColor = True
        '
        'bt_pesquisa_assistencia
        '
        Me.bt_pesquisa_assistencia.BackColor = System.Drawing.Color.SlateGray
        Me.bt_pesquisa_assistencia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisa_assistencia.ForeColor = System.Drawing.Color.White

    End Sub
End Class
