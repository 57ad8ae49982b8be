Partial Class frm_cad_nfe
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bt_adicionar = New System.Windows.Forms.Button()
        Me.bt_excluir = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dt_emissao = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tab_controle = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmb_cfop = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txt_vlr_icms_subst = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txt_vlr_ipi = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txt_base_calc_icms_subst = New System.Windows.Forms.TextBox()
        Me.txt_outras_desp = New System.Windows.Forms.TextBox()
        Me.txt_vlr_icms = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txt_numero_nf = New System.Windows.Forms.TextBox()
        Me.txt_vlr_seguro = New System.Windows.Forms.TextBox()
        Me.txt_base_calc_icms = New System.Windows.Forms.TextBox()
        Me.txt_cond_pgto = New System.Windows.Forms.TextBox()
        Me.cmb_cond_pgto = New System.Windows.Forms.ComboBox()
        Me.cmb_forma_pgto = New System.Windows.Forms.ComboBox()
        Me.cmb_transportadora = New System.Windows.Forms.ComboBox()
        Me.cmb_obs_nota = New System.Windows.Forms.ComboBox()
        Me.txt_forma_pgto = New System.Windows.Forms.TextBox()
        Me.txt_cliente_codigo = New System.Windows.Forms.TextBox()
        Me.txt_nota_fiscal_referencia = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.dt_saida_mercadoria = New System.Windows.Forms.DateTimePicker()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.chk_imprimir_classificacao_fiscal = New System.Windows.Forms.CheckBox()
        Me.chk_imprimir_somente_observacao = New System.Windows.Forms.CheckBox()
        Me.chk_complemento_icms = New System.Windows.Forms.CheckBox()
        Me.txt_frete = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmb_finalidade = New System.Windows.Forms.ComboBox()
        Me.cmb_forma_emissao = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txt_serie_nfe = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txt_modelo = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txt_chave = New System.Windows.Forms.TextBox()
        Me.txt_processo = New System.Windows.Forms.TextBox()
        Me.txt_protocolo = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txt_lote = New System.Windows.Forms.TextBox()
        Me.cmb_frete_por_conta = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txt_vlr_total_nf = New System.Windows.Forms.Label()
        Me.txt_vlr_total_prod = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmb_tipo_emissao = New System.Windows.Forms.ComboBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.cmb_tipo_pagamento = New System.Windows.Forms.ComboBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.dbg_data_vencimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dbg_valor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ParcelaPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.numero_nf = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodProduto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao_poduto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.unidade_medida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.quantidade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NCMSH = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CFOP_PROD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ORIG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SITPIS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SITCOFINS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PERCICMS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VLRICMS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OUTRASDESPESAS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txt_transportadora = New System.Windows.Forms.TextBox()
        Me.txt_n_carga = New System.Windows.Forms.TextBox()
        Me.txt_peso_liquido = New System.Windows.Forms.TextBox()
        Me.txt_especie = New System.Windows.Forms.TextBox()
        Me.cmb_uf_municipio = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txt_inscricao = New System.Windows.Forms.TextBox()
        Me.cmb_uf_placa_veiculo = New System.Windows.Forms.ComboBox()
        Me.txt_quantidade = New System.Windows.Forms.TextBox()
        Me.txt_marca = New System.Windows.Forms.TextBox()
        Me.txt_peso_bruto = New System.Windows.Forms.TextBox()
        Me.txt_placa_veiculo = New System.Windows.Forms.TextBox()
        Me.txt_cnpj = New System.Windows.Forms.TextBox()
        Me.txt_endereco = New System.Windows.Forms.TextBox()
        Me.txt_complemento = New System.Windows.Forms.TextBox()
        Me.txt_municipio = New System.Windows.Forms.TextBox()
        Me.bt_recalcular = New System.Windows.Forms.Button()
        Me.dbg_dividir_parcelamento = New System.Windows.Forms.DataGridView()
        Me.dt_inicial_vencimento = New System.Windows.Forms.DateTimePicker()
        Me.label98 = New System.Windows.Forms.Label()
        Me.label = New System.Windows.Forms.Label()
        Me.label99 = New System.Windows.Forms.Label()
        Me.txt_acrescimo = New System.Windows.Forms.TextBox()
        Me.txt_primeira_parcela = New System.Windows.Forms.TextBox()
        Me.txt_intervalo = New System.Windows.Forms.TextBox()
        Me.txt_qtde_vezes = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.txt_quantidade_parcelas = New System.Windows.Forms.TextBox()
        Me.label78 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.dbg_produto_nf = New System.Windows.Forms.DataGridView()
        Me.txt_email_nfe = New System.Windows.Forms.TextBox()
        Me.txt_endereco_dados_cliente = New System.Windows.Forms.TextBox()
        Me.txt_bairro_dados_cliente = New System.Windows.Forms.TextBox()
        Me.txt_cep_dados_cliente = New System.Windows.Forms.TextBox()
        Me.txt_municipio_dados_cliente = New System.Windows.Forms.TextBox()
        Me.txt_fone_fax_dados_cliente = New System.Windows.Forms.TextBox()
        Me.txt_uf_dados_cliente = New System.Windows.Forms.TextBox()
        Me.txt_pais = New System.Windows.Forms.TextBox()
        Me.txt_inscricao_dados_cliente = New System.Windows.Forms.TextBox()
        Me.txt_cnpj_dados_cliente = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txt_cod_mun_cliente = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txt_numero_dados_cliente = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.txt_cod_uf_dados_emitente = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.txt_chave_nfe_emitente = New System.Windows.Forms.TextBox()
        Me.txt_numero_emitente = New System.Windows.Forms.TextBox()
        Me.txt_cep_dados_emitente = New System.Windows.Forms.TextBox()
        Me.txt_pais_dados_emitente = New System.Windows.Forms.TextBox()
        Me.txt_uf_dados_emitente = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txt_razao_social = New System.Windows.Forms.TextBox()
        Me.txt_bairro_dados_emitente = New System.Windows.Forms.TextBox()
        Me.txt_codigo_seg_emitente = New System.Windows.Forms.TextBox()
        Me.txt_complemento_dados_emitente = New System.Windows.Forms.TextBox()
        Me.txt_municipio_dados_emitente = New System.Windows.Forms.TextBox()
        Me.txt_telefone_dados_emitente = New System.Windows.Forms.TextBox()
        Me.txt_endereco_dados_emitente = New System.Windows.Forms.TextBox()
        Me.txt_cod_municipio_dados_emitente = New System.Windows.Forms.TextBox()
        Me.txt_nome_fantasia_emitente = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.txt_inscricao_estadual = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txt_cnpj_dados_emitente = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txt_id_venda = New System.Windows.Forms.TextBox()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_gerar = New System.Windows.Forms.Button()
        Me.bt_desfazer = New System.Windows.Forms.Button()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.cmb_cfop_dados_gerais = New System.Windows.Forms.ComboBox()
        Me.txt_cliente = New System.Windows.Forms.TextBox()
        Me.txt_nr_nfe = New System.Windows.Forms.TextBox()
        Me.txt_cfop_dados_gerais = New System.Windows.Forms.TextBox()
        Me.txt_cfop = New System.Windows.Forms.TextBox()
        Me.txt_crt_emitente = New System.Windows.Forms.TextBox()
        Me.txt_retorno = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_id_item = New System.Windows.Forms.TextBox()
        Me.txt_markup = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.check_preview = New System.Windows.Forms.CheckBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.txt_recibo = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.dtprotocolonfe = New System.Windows.Forms.DateTimePicker()
        Me.TXT_Justificativa = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.bt_imprimir = New System.Windows.Forms.Button()
        Me.Btn_Ler_XML = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.pnl_cancela_nf = New System.Windows.Forms.Panel()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.bt_sair_cancelamento = New System.Windows.Forms.Button()
        Me.bt_cancelar = New System.Windows.Forms.Button()
        Me.txt_canc_cpf_nf = New System.Windows.Forms.TextBox()
        Me.txt_canc_motivo_nf = New System.Windows.Forms.TextBox()
        Me.txt_canc_protocolo_nf = New System.Windows.Forms.TextBox()
        Me.txt_canc_chave_nf = New System.Windows.Forms.TextBox()
        Me.txt_canc_nr_nfe = New System.Windows.Forms.TextBox()
        Me.bt_inutilizar = New System.Windows.Forms.Button()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.txt_nf_entrada_saida = New System.Windows.Forms.TextBox()
        CType(Me.dbg_produto_nf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_dividir_parcelamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.dbg_produto_nf.AllowUserToAddRows = False
        Me.dbg_produto_nf.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.numero_nf, Me.CodProduto, Me.descricao_poduto, Me.unidade_medida, Me.quantidade, Me.VlrUnit, Me.VlrTotal, Me.NCMSH, Me.CFOP_PROD, Me.ORIG, Me.CST, Me.SITPIS, Me.SITCOFINS, Me.PERCICMS, Me.VLRICMS, Me.OUTRASDESPESAS})
        Me.numero_nf.HeaderText = "numero nf"
        Me.numero_nf.Name = "numero_nf"
        Me.CodProduto.HeaderText = "CodProduto"
        Me.CodProduto.Name = "CodProduto"
        Me.descricao_poduto.HeaderText = "descricao poduto"
        Me.descricao_poduto.Name = "descricao_poduto"
        Me.unidade_medida.HeaderText = "unidade medida"
        Me.unidade_medida.Name = "unidade_medida"
        Me.quantidade.HeaderText = "quantidade"
        Me.quantidade.Name = "quantidade"
        Me.VlrUnit.HeaderText = "VlrUnit"
        Me.VlrUnit.Name = "VlrUnit"
        Me.VlrTotal.HeaderText = "VlrTotal"
        Me.VlrTotal.Name = "VlrTotal"
        Me.NCMSH.HeaderText = "NCMSH"
        Me.NCMSH.Name = "NCMSH"
        Me.CFOP_PROD.HeaderText = "CFOP PROD"
        Me.CFOP_PROD.Name = "CFOP_PROD"
        Me.ORIG.HeaderText = "ORIG"
        Me.ORIG.Name = "ORIG"
        Me.CST.HeaderText = "CST"
        Me.CST.Name = "CST"
        Me.SITPIS.HeaderText = "SITPIS"
        Me.SITPIS.Name = "SITPIS"
        Me.SITCOFINS.HeaderText = "SITCOFINS"
        Me.SITCOFINS.Name = "SITCOFINS"
        Me.PERCICMS.HeaderText = "PERCICMS"
        Me.PERCICMS.Name = "PERCICMS"
        Me.VLRICMS.HeaderText = "VLRICMS"
        Me.VLRICMS.Name = "VLRICMS"
        Me.OUTRASDESPESAS.HeaderText = "OUTRASDESPESAS"
        Me.OUTRASDESPESAS.Name = "OUTRASDESPESAS"
        Me.dbg_dividir_parcelamento.AllowUserToAddRows = False
        Me.dbg_dividir_parcelamento.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dbg_valor, Me.dbg_data_vencimento, Me.ParcelaPagamento})
        Me.dbg_valor.HeaderText = "valor"
        Me.dbg_valor.Name = "dbg_valor"
        Me.dbg_data_vencimento.HeaderText = "data vencimento"
        Me.dbg_data_vencimento.Name = "dbg_data_vencimento"
        Me.ParcelaPagamento.HeaderText = "ParcelaPagamento"
        Me.ParcelaPagamento.Name = "ParcelaPagamento"
        Me.tab_controle.Controls.Add(Me.TabPage1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "TabPage1"
        Me.tab_controle.Controls.Add(Me.TabPage2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "TabPage2"
        Me.tab_controle.Controls.Add(Me.TabPage3)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "TabPage3"
        Me.tab_controle.Controls.Add(Me.TabPage4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "TabPage4"
        Me.tab_controle.Controls.Add(Me.TabPage5)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "TabPage5"
        Me.tab_controle.Controls.Add(Me.TabPage6)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Text = "TabPage6"
        Me.cmb_finalidade.Items.AddRange(New Object() {"1 - Normal", "2 - Complementar", "3 - Ajuste", "4 - Devolução de Mercadoria"})
        Me.cmb_forma_emissao.Items.AddRange(New Object() {"1 - Normal", "2 - Contingência FS", "3 - Contingência SCAN", "4 - Contingência DPEC", "5 - Contingência FS-DA"})
        Me.cmb_tipo_emissao.Items.AddRange(New Object() {"0 - Entrada", "1 - Saida"})
        Me.cmb_frete_por_conta.Items.AddRange(New Object() {"0 - Emitente", "1 - Destinatário", "2 - Terceiros", "9 - Sem Frete"})
        Me.cmb_tipo_pagamento.Items.AddRange(New Object() {"0 - À Vista", "1 - A Prazo", "2 - Outros"})
        Me.tab_controle.Location = New System.Drawing.Point(12, 12)
        Me.tab_controle.Name = "tab_controle"
        Me.tab_controle.Size = New System.Drawing.Size(1188, 30)
        Me.dbg_dividir_parcelamento.Location = New System.Drawing.Point(12, 48)
        Me.dbg_dividir_parcelamento.Name = "dbg_dividir_parcelamento"
        Me.dbg_dividir_parcelamento.Size = New System.Drawing.Size(1188, 180)
        Me.dbg_produto_nf.Location = New System.Drawing.Point(12, 234)
        Me.dbg_produto_nf.Name = "dbg_produto_nf"
        Me.dbg_produto_nf.Size = New System.Drawing.Size(1188, 180)
        Me.bt_adicionar.Location = New System.Drawing.Point(147, 420)
        Me.bt_adicionar.Name = "bt_adicionar"
        Me.bt_adicionar.Size = New System.Drawing.Size(250, 23)
        Me.bt_adicionar.Text = "adicionar"
        Me.bt_excluir.Location = New System.Drawing.Point(547, 420)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(250, 23)
        Me.bt_excluir.Text = "excluir"
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(812, 423)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "emissao"
        Me.dt_emissao.Location = New System.Drawing.Point(947, 420)
        Me.dt_emissao.Name = "dt_emissao"
        Me.dt_emissao.Size = New System.Drawing.Size(250, 20)
        Me.dt_emissao.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 450)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "cfop"
        Me.cmb_cfop.Location = New System.Drawing.Point(147, 447)
        Me.cmb_cfop.Name = "cmb_cfop"
        Me.cmb_cfop.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox1.Location = New System.Drawing.Point(547, 447)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(250, 20)
        Me.GroupBox1.Text = "GroupBox1"
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(812, 450)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "vlr icms subst"
        Me.txt_vlr_icms_subst.Location = New System.Drawing.Point(947, 447)
        Me.txt_vlr_icms_subst.Name = "txt_vlr_icms_subst"
        Me.txt_vlr_icms_subst.Size = New System.Drawing.Size(250, 20)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 477)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "vlr ipi"
        Me.txt_vlr_ipi.Location = New System.Drawing.Point(147, 474)
        Me.txt_vlr_ipi.Name = "txt_vlr_ipi"
        Me.txt_vlr_ipi.Size = New System.Drawing.Size(250, 20)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(412, 477)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "base calc icms subst"
        Me.txt_base_calc_icms_subst.Location = New System.Drawing.Point(547, 474)
        Me.txt_base_calc_icms_subst.Name = "txt_base_calc_icms_subst"
        Me.txt_base_calc_icms_subst.Size = New System.Drawing.Size(250, 20)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(812, 477)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "outras desp"
        Me.txt_outras_desp.Location = New System.Drawing.Point(947, 474)
        Me.txt_outras_desp.Name = "txt_outras_desp"
        Me.txt_outras_desp.Size = New System.Drawing.Size(250, 20)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 504)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "vlr icms"
        Me.txt_vlr_icms.Location = New System.Drawing.Point(147, 501)
        Me.txt_vlr_icms.Name = "txt_vlr_icms"
        Me.txt_vlr_icms.Size = New System.Drawing.Size(250, 20)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(412, 504)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "numero nf"
        Me.txt_numero_nf.Location = New System.Drawing.Point(547, 501)
        Me.txt_numero_nf.Name = "txt_numero_nf"
        Me.txt_numero_nf.Size = New System.Drawing.Size(250, 20)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(812, 504)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "vlr seguro"
        Me.txt_vlr_seguro.Location = New System.Drawing.Point(947, 501)
        Me.txt_vlr_seguro.Name = "txt_vlr_seguro"
        Me.txt_vlr_seguro.Size = New System.Drawing.Size(250, 20)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 531)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "base calc icms"
        Me.txt_base_calc_icms.Location = New System.Drawing.Point(147, 528)
        Me.txt_base_calc_icms.Name = "txt_base_calc_icms"
        Me.txt_base_calc_icms.Size = New System.Drawing.Size(250, 20)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(412, 531)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "cond pgto"
        Me.txt_cond_pgto.Location = New System.Drawing.Point(547, 528)
        Me.txt_cond_pgto.Name = "txt_cond_pgto"
        Me.txt_cond_pgto.Size = New System.Drawing.Size(250, 20)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(812, 531)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "cond pgto"
        Me.cmb_cond_pgto.Location = New System.Drawing.Point(947, 528)
        Me.cmb_cond_pgto.Name = "cmb_cond_pgto"
        Me.cmb_cond_pgto.Size = New System.Drawing.Size(250, 21)
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(12, 558)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "forma pgto"
        Me.cmb_forma_pgto.Location = New System.Drawing.Point(147, 555)
        Me.cmb_forma_pgto.Name = "cmb_forma_pgto"
        Me.cmb_forma_pgto.Size = New System.Drawing.Size(250, 21)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(412, 558)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "transportadora"
        Me.cmb_transportadora.Location = New System.Drawing.Point(547, 555)
        Me.cmb_transportadora.Name = "cmb_transportadora"
        Me.cmb_transportadora.Size = New System.Drawing.Size(250, 21)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(812, 558)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "obs nota"
        Me.cmb_obs_nota.Location = New System.Drawing.Point(947, 555)
        Me.cmb_obs_nota.Name = "cmb_obs_nota"
        Me.cmb_obs_nota.Size = New System.Drawing.Size(250, 21)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 585)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "forma pgto"
        Me.txt_forma_pgto.Location = New System.Drawing.Point(147, 582)
        Me.txt_forma_pgto.Name = "txt_forma_pgto"
        Me.txt_forma_pgto.Size = New System.Drawing.Size(250, 20)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(412, 585)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "cliente codigo"
        Me.txt_cliente_codigo.Location = New System.Drawing.Point(547, 582)
        Me.txt_cliente_codigo.Name = "txt_cliente_codigo"
        Me.txt_cliente_codigo.Size = New System.Drawing.Size(250, 20)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(812, 585)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "nota fiscal referencia"
        Me.txt_nota_fiscal_referencia.Location = New System.Drawing.Point(947, 582)
        Me.txt_nota_fiscal_referencia.Name = "txt_nota_fiscal_referencia"
        Me.txt_nota_fiscal_referencia.Size = New System.Drawing.Size(250, 20)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 612)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "saida mercadoria"
        Me.dt_saida_mercadoria.Location = New System.Drawing.Point(147, 609)
        Me.dt_saida_mercadoria.Name = "dt_saida_mercadoria"
        Me.dt_saida_mercadoria.Size = New System.Drawing.Size(250, 20)
        Me.dt_saida_mercadoria.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.chk_imprimir_classificacao_fiscal.Location = New System.Drawing.Point(547, 609)
        Me.chk_imprimir_classificacao_fiscal.Name = "chk_imprimir_classificacao_fiscal"
        Me.chk_imprimir_classificacao_fiscal.Size = New System.Drawing.Size(250, 20)
        Me.chk_imprimir_classificacao_fiscal.Text = "imprimir classificacao fiscal"
        Me.chk_imprimir_somente_observacao.Location = New System.Drawing.Point(947, 609)
        Me.chk_imprimir_somente_observacao.Name = "chk_imprimir_somente_observacao"
        Me.chk_imprimir_somente_observacao.Size = New System.Drawing.Size(250, 20)
        Me.chk_imprimir_somente_observacao.Text = "imprimir somente observacao"
        Me.chk_complemento_icms.Location = New System.Drawing.Point(147, 636)
        Me.chk_complemento_icms.Name = "chk_complemento_icms"
        Me.chk_complemento_icms.Size = New System.Drawing.Size(250, 20)
        Me.chk_complemento_icms.Text = "complemento icms"
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(412, 639)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "frete"
        Me.txt_frete.Location = New System.Drawing.Point(547, 636)
        Me.txt_frete.Name = "txt_frete"
        Me.txt_frete.Size = New System.Drawing.Size(250, 20)
        Me.GroupBox2.Location = New System.Drawing.Point(947, 636)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(250, 20)
        Me.GroupBox2.Text = "GroupBox2"
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(12, 666)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "finalidade"
        Me.cmb_finalidade.Location = New System.Drawing.Point(147, 663)
        Me.cmb_finalidade.Name = "cmb_finalidade"
        Me.cmb_finalidade.Size = New System.Drawing.Size(250, 21)
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(412, 666)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "forma emissao"
        Me.cmb_forma_emissao.Location = New System.Drawing.Point(547, 663)
        Me.cmb_forma_emissao.Name = "cmb_forma_emissao"
        Me.cmb_forma_emissao.Size = New System.Drawing.Size(250, 21)
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(812, 666)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "serie nfe"
        Me.txt_serie_nfe.Location = New System.Drawing.Point(947, 663)
        Me.txt_serie_nfe.Name = "txt_serie_nfe"
        Me.txt_serie_nfe.Size = New System.Drawing.Size(250, 20)
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(12, 693)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "modelo"
        Me.txt_modelo.Location = New System.Drawing.Point(147, 690)
        Me.txt_modelo.Name = "txt_modelo"
        Me.txt_modelo.Size = New System.Drawing.Size(250, 20)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(412, 693)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "chave"
        Me.txt_chave.Location = New System.Drawing.Point(547, 690)
        Me.txt_chave.Name = "txt_chave"
        Me.txt_chave.Size = New System.Drawing.Size(250, 20)
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(812, 693)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "processo"
        Me.txt_processo.Location = New System.Drawing.Point(947, 690)
        Me.txt_processo.Name = "txt_processo"
        Me.txt_processo.Size = New System.Drawing.Size(250, 20)
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(12, 720)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "protocolo"
        Me.txt_protocolo.Location = New System.Drawing.Point(147, 717)
        Me.txt_protocolo.Name = "txt_protocolo"
        Me.txt_protocolo.Size = New System.Drawing.Size(250, 20)
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(412, 720)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "lote"
        Me.txt_lote.Location = New System.Drawing.Point(547, 717)
        Me.txt_lote.Name = "txt_lote"
        Me.txt_lote.Size = New System.Drawing.Size(250, 20)
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(812, 720)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "frete por conta"
        Me.cmb_frete_por_conta.Location = New System.Drawing.Point(947, 717)
        Me.cmb_frete_por_conta.Name = "cmb_frete_por_conta"
        Me.cmb_frete_por_conta.Size = New System.Drawing.Size(250, 21)
        Me.Button2.Location = New System.Drawing.Point(147, 744)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(250, 23)
        Me.Button2.Text = "Button2"
        Me.txt_vlr_total_nf.Location = New System.Drawing.Point(547, 744)
        Me.txt_vlr_total_nf.Name = "txt_vlr_total_nf"
        Me.txt_vlr_total_nf.AutoSize = True
        Me.txt_vlr_total_prod.Location = New System.Drawing.Point(947, 744)
        Me.txt_vlr_total_prod.Name = "txt_vlr_total_prod"
        Me.txt_vlr_total_prod.AutoSize = True
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(12, 774)
        Me.Label46.Name = "Label46"
        Me.Label46.Text = "tipo emissao"
        Me.cmb_tipo_emissao.Location = New System.Drawing.Point(147, 771)
        Me.cmb_tipo_emissao.Name = "cmb_tipo_emissao"
        Me.cmb_tipo_emissao.Size = New System.Drawing.Size(250, 21)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(412, 774)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "tipo pagamento"
        Me.cmb_tipo_pagamento.Location = New System.Drawing.Point(547, 771)
        Me.cmb_tipo_pagamento.Name = "cmb_tipo_pagamento"
        Me.cmb_tipo_pagamento.Size = New System.Drawing.Size(250, 21)
        Me.Panel1.Location = New System.Drawing.Point(947, 771)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(250, 20)
        Me.Panel2.Location = New System.Drawing.Point(147, 798)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(250, 20)
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(412, 801)
        Me.Label89.Name = "Label89"
        Me.Label89.Text = "transportadora"
        Me.txt_transportadora.Location = New System.Drawing.Point(547, 798)
        Me.txt_transportadora.Name = "txt_transportadora"
        Me.txt_transportadora.Size = New System.Drawing.Size(250, 20)
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(812, 801)
        Me.Label90.Name = "Label90"
        Me.Label90.Text = "n carga"
        Me.txt_n_carga.Location = New System.Drawing.Point(947, 798)
        Me.txt_n_carga.Name = "txt_n_carga"
        Me.txt_n_carga.Size = New System.Drawing.Size(250, 20)
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(12, 828)
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "peso liquido"
        Me.txt_peso_liquido.Location = New System.Drawing.Point(147, 825)
        Me.txt_peso_liquido.Name = "txt_peso_liquido"
        Me.txt_peso_liquido.Size = New System.Drawing.Size(250, 20)
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(412, 828)
        Me.Label44.Name = "Label44"
        Me.Label44.Text = "especie"
        Me.txt_especie.Location = New System.Drawing.Point(547, 825)
        Me.txt_especie.Name = "txt_especie"
        Me.txt_especie.Size = New System.Drawing.Size(250, 20)
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(812, 828)
        Me.Label43.Name = "Label43"
        Me.Label43.Text = "uf municipio"
        Me.cmb_uf_municipio.Location = New System.Drawing.Point(947, 825)
        Me.cmb_uf_municipio.Name = "cmb_uf_municipio"
        Me.cmb_uf_municipio.Size = New System.Drawing.Size(250, 21)
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(12, 855)
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "inscricao"
        Me.txt_inscricao.Location = New System.Drawing.Point(147, 852)
        Me.txt_inscricao.Name = "txt_inscricao"
        Me.txt_inscricao.Size = New System.Drawing.Size(250, 20)
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(412, 855)
        Me.Label41.Name = "Label41"
        Me.Label41.Text = "uf placa veiculo"
        Me.cmb_uf_placa_veiculo.Location = New System.Drawing.Point(547, 852)
        Me.cmb_uf_placa_veiculo.Name = "cmb_uf_placa_veiculo"
        Me.cmb_uf_placa_veiculo.Size = New System.Drawing.Size(250, 21)
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(812, 855)
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "quantidade"
        Me.txt_quantidade.Location = New System.Drawing.Point(947, 852)
        Me.txt_quantidade.Name = "txt_quantidade"
        Me.txt_quantidade.Size = New System.Drawing.Size(250, 20)
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(12, 882)
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "marca"
        Me.txt_marca.Location = New System.Drawing.Point(147, 879)
        Me.txt_marca.Name = "txt_marca"
        Me.txt_marca.Size = New System.Drawing.Size(250, 20)
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(412, 882)
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "peso bruto"
        Me.txt_peso_bruto.Location = New System.Drawing.Point(547, 879)
        Me.txt_peso_bruto.Name = "txt_peso_bruto"
        Me.txt_peso_bruto.Size = New System.Drawing.Size(250, 20)
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(812, 882)
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "placa veiculo"
        Me.txt_placa_veiculo.Location = New System.Drawing.Point(947, 879)
        Me.txt_placa_veiculo.Name = "txt_placa_veiculo"
        Me.txt_placa_veiculo.Size = New System.Drawing.Size(250, 20)
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(12, 909)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "cnpj"
        Me.txt_cnpj.Location = New System.Drawing.Point(147, 906)
        Me.txt_cnpj.Name = "txt_cnpj"
        Me.txt_cnpj.Size = New System.Drawing.Size(250, 20)
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(412, 909)
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "endereco"
        Me.txt_endereco.Location = New System.Drawing.Point(547, 906)
        Me.txt_endereco.Name = "txt_endereco"
        Me.txt_endereco.Size = New System.Drawing.Size(250, 20)
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(812, 909)
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "complemento"
        Me.txt_complemento.Location = New System.Drawing.Point(947, 906)
        Me.txt_complemento.Name = "txt_complemento"
        Me.txt_complemento.Size = New System.Drawing.Size(250, 20)
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(12, 936)
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "municipio"
        Me.txt_municipio.Location = New System.Drawing.Point(147, 933)
        Me.txt_municipio.Name = "txt_municipio"
        Me.txt_municipio.Size = New System.Drawing.Size(250, 20)
        Me.bt_recalcular.Location = New System.Drawing.Point(547, 933)
        Me.bt_recalcular.Name = "bt_recalcular"
        Me.bt_recalcular.Size = New System.Drawing.Size(250, 23)
        Me.bt_recalcular.Text = "recalcular"
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(812, 936)
        Me.Label47.Name = "Label47"
        Me.Label47.Text = "inicial vencimento"
        Me.dt_inicial_vencimento.Location = New System.Drawing.Point(947, 933)
        Me.dt_inicial_vencimento.Name = "dt_inicial_vencimento"
        Me.dt_inicial_vencimento.Size = New System.Drawing.Size(250, 20)
        Me.dt_inicial_vencimento.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.label98.Location = New System.Drawing.Point(147, 960)
        Me.label98.Name = "label98"
        Me.label98.AutoSize = True
        Me.label.Location = New System.Drawing.Point(547, 960)
        Me.label.Name = "label"
        Me.label.AutoSize = True
        Me.label99.Location = New System.Drawing.Point(947, 960)
        Me.label99.Name = "label99"
        Me.label99.AutoSize = True
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(12, 990)
        Me.Label49.Name = "Label49"
        Me.Label49.Text = "acrescimo"
        Me.txt_acrescimo.Location = New System.Drawing.Point(147, 987)
        Me.txt_acrescimo.Name = "txt_acrescimo"
        Me.txt_acrescimo.Size = New System.Drawing.Size(250, 20)
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(412, 990)
        Me.Label59.Name = "Label59"
        Me.Label59.Text = "primeira parcela"
        Me.txt_primeira_parcela.Location = New System.Drawing.Point(547, 987)
        Me.txt_primeira_parcela.Name = "txt_primeira_parcela"
        Me.txt_primeira_parcela.Size = New System.Drawing.Size(250, 20)
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(812, 990)
        Me.Label58.Name = "Label58"
        Me.Label58.Text = "intervalo"
        Me.txt_intervalo.Location = New System.Drawing.Point(947, 987)
        Me.txt_intervalo.Name = "txt_intervalo"
        Me.txt_intervalo.Size = New System.Drawing.Size(250, 20)
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(12, 1017)
        Me.Label57.Name = "Label57"
        Me.Label57.Text = "qtde vezes"
        Me.txt_qtde_vezes.Location = New System.Drawing.Point(147, 1014)
        Me.txt_qtde_vezes.Name = "txt_qtde_vezes"
        Me.txt_qtde_vezes.Size = New System.Drawing.Size(250, 20)
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(412, 1017)
        Me.Label56.Name = "Label56"
        Me.Label56.Text = "TextBox3"
        Me.TextBox3.Location = New System.Drawing.Point(547, 1014)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(250, 20)
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(812, 1017)
        Me.Label55.Name = "Label55"
        Me.Label55.Text = "quantidade parcelas"
        Me.txt_quantidade_parcelas.Location = New System.Drawing.Point(947, 1014)
        Me.txt_quantidade_parcelas.Name = "txt_quantidade_parcelas"
        Me.txt_quantidade_parcelas.Size = New System.Drawing.Size(250, 20)
        Me.label78.Location = New System.Drawing.Point(147, 1041)
        Me.label78.Name = "label78"
        Me.label78.AutoSize = True
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(412, 1044)
        Me.Label54.Name = "Label54"
        Me.Label54.Text = "email nfe"
        Me.txt_email_nfe.Location = New System.Drawing.Point(547, 1041)
        Me.txt_email_nfe.Name = "txt_email_nfe"
        Me.txt_email_nfe.Size = New System.Drawing.Size(250, 20)
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(812, 1044)
        Me.Label53.Name = "Label53"
        Me.Label53.Text = "endereco dados cliente"
        Me.txt_endereco_dados_cliente.Location = New System.Drawing.Point(947, 1041)
        Me.txt_endereco_dados_cliente.Name = "txt_endereco_dados_cliente"
        Me.txt_endereco_dados_cliente.Size = New System.Drawing.Size(250, 20)
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(12, 1071)
        Me.Label52.Name = "Label52"
        Me.Label52.Text = "bairro dados cliente"
        Me.txt_bairro_dados_cliente.Location = New System.Drawing.Point(147, 1068)
        Me.txt_bairro_dados_cliente.Name = "txt_bairro_dados_cliente"
        Me.txt_bairro_dados_cliente.Size = New System.Drawing.Size(250, 20)
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(412, 1071)
        Me.Label51.Name = "Label51"
        Me.Label51.Text = "cep dados cliente"
        Me.txt_cep_dados_cliente.Location = New System.Drawing.Point(547, 1068)
        Me.txt_cep_dados_cliente.Name = "txt_cep_dados_cliente"
        Me.txt_cep_dados_cliente.Size = New System.Drawing.Size(250, 20)
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(812, 1071)
        Me.Label50.Name = "Label50"
        Me.Label50.Text = "municipio dados cliente"
        Me.txt_municipio_dados_cliente.Location = New System.Drawing.Point(947, 1068)
        Me.txt_municipio_dados_cliente.Name = "txt_municipio_dados_cliente"
        Me.txt_municipio_dados_cliente.Size = New System.Drawing.Size(250, 20)
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(12, 1098)
        Me.Label48.Name = "Label48"
        Me.Label48.Text = "fone fax dados cliente"
        Me.txt_fone_fax_dados_cliente.Location = New System.Drawing.Point(147, 1095)
        Me.txt_fone_fax_dados_cliente.Name = "txt_fone_fax_dados_cliente"
        Me.txt_fone_fax_dados_cliente.Size = New System.Drawing.Size(250, 20)
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(412, 1098)
        Me.Label60.Name = "Label60"
        Me.Label60.Text = "uf dados cliente"
        Me.txt_uf_dados_cliente.Location = New System.Drawing.Point(547, 1095)
        Me.txt_uf_dados_cliente.Name = "txt_uf_dados_cliente"
        Me.txt_uf_dados_cliente.Size = New System.Drawing.Size(250, 20)
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(812, 1098)
        Me.Label79.Name = "Label79"
        Me.Label79.Text = "pais"
        Me.txt_pais.Location = New System.Drawing.Point(947, 1095)
        Me.txt_pais.Name = "txt_pais"
        Me.txt_pais.Size = New System.Drawing.Size(250, 20)
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(12, 1125)
        Me.Label77.Name = "Label77"
        Me.Label77.Text = "inscricao dados cliente"
        Me.txt_inscricao_dados_cliente.Location = New System.Drawing.Point(147, 1122)
        Me.txt_inscricao_dados_cliente.Name = "txt_inscricao_dados_cliente"
        Me.txt_inscricao_dados_cliente.Size = New System.Drawing.Size(250, 20)
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(412, 1125)
        Me.Label76.Name = "Label76"
        Me.Label76.Text = "cnpj dados cliente"
        Me.txt_cnpj_dados_cliente.Location = New System.Drawing.Point(547, 1122)
        Me.txt_cnpj_dados_cliente.Name = "txt_cnpj_dados_cliente"
        Me.txt_cnpj_dados_cliente.Size = New System.Drawing.Size(250, 20)
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(812, 1125)
        Me.Label75.Name = "Label75"
        Me.Label75.Text = "cod mun cliente"
        Me.txt_cod_mun_cliente.Location = New System.Drawing.Point(947, 1122)
        Me.txt_cod_mun_cliente.Name = "txt_cod_mun_cliente"
        Me.txt_cod_mun_cliente.Size = New System.Drawing.Size(250, 20)
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(12, 1152)
        Me.Label74.Name = "Label74"
        Me.Label74.Text = "numero dados cliente"
        Me.txt_numero_dados_cliente.Location = New System.Drawing.Point(147, 1149)
        Me.txt_numero_dados_cliente.Name = "txt_numero_dados_cliente"
        Me.txt_numero_dados_cliente.Size = New System.Drawing.Size(250, 20)
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(412, 1152)
        Me.Label73.Name = "Label73"
        Me.Label73.Text = "cod uf dados emitente"
        Me.txt_cod_uf_dados_emitente.Location = New System.Drawing.Point(547, 1149)
        Me.txt_cod_uf_dados_emitente.Name = "txt_cod_uf_dados_emitente"
        Me.txt_cod_uf_dados_emitente.Size = New System.Drawing.Size(250, 20)
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(812, 1152)
        Me.Label72.Name = "Label72"
        Me.Label72.Text = "chave nfe emitente"
        Me.txt_chave_nfe_emitente.Location = New System.Drawing.Point(947, 1149)
        Me.txt_chave_nfe_emitente.Name = "txt_chave_nfe_emitente"
        Me.txt_chave_nfe_emitente.Size = New System.Drawing.Size(250, 20)
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(12, 1179)
        Me.Label71.Name = "Label71"
        Me.Label71.Text = "numero emitente"
        Me.txt_numero_emitente.Location = New System.Drawing.Point(147, 1176)
        Me.txt_numero_emitente.Name = "txt_numero_emitente"
        Me.txt_numero_emitente.Size = New System.Drawing.Size(250, 20)
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(412, 1179)
        Me.Label70.Name = "Label70"
        Me.Label70.Text = "cep dados emitente"
        Me.txt_cep_dados_emitente.Location = New System.Drawing.Point(547, 1176)
        Me.txt_cep_dados_emitente.Name = "txt_cep_dados_emitente"
        Me.txt_cep_dados_emitente.Size = New System.Drawing.Size(250, 20)
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(812, 1179)
        Me.Label69.Name = "Label69"
        Me.Label69.Text = "pais dados emitente"
        Me.txt_pais_dados_emitente.Location = New System.Drawing.Point(947, 1176)
        Me.txt_pais_dados_emitente.Name = "txt_pais_dados_emitente"
        Me.txt_pais_dados_emitente.Size = New System.Drawing.Size(250, 20)
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(12, 1206)
        Me.Label68.Name = "Label68"
        Me.Label68.Text = "uf dados emitente"
        Me.txt_uf_dados_emitente.Location = New System.Drawing.Point(147, 1203)
        Me.txt_uf_dados_emitente.Name = "txt_uf_dados_emitente"
        Me.txt_uf_dados_emitente.Size = New System.Drawing.Size(250, 20)
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(412, 1206)
        Me.Label67.Name = "Label67"
        Me.Label67.Text = "razao social"
        Me.txt_razao_social.Location = New System.Drawing.Point(547, 1203)
        Me.txt_razao_social.Name = "txt_razao_social"
        Me.txt_razao_social.Size = New System.Drawing.Size(250, 20)
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(812, 1206)
        Me.Label66.Name = "Label66"
        Me.Label66.Text = "bairro dados emitente"
        Me.txt_bairro_dados_emitente.Location = New System.Drawing.Point(947, 1203)
        Me.txt_bairro_dados_emitente.Name = "txt_bairro_dados_emitente"
        Me.txt_bairro_dados_emitente.Size = New System.Drawing.Size(250, 20)
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(12, 1233)
        Me.Label65.Name = "Label65"
        Me.Label65.Text = "codigo seg emitente"
        Me.txt_codigo_seg_emitente.Location = New System.Drawing.Point(147, 1230)
        Me.txt_codigo_seg_emitente.Name = "txt_codigo_seg_emitente"
        Me.txt_codigo_seg_emitente.Size = New System.Drawing.Size(250, 20)
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(412, 1233)
        Me.Label64.Name = "Label64"
        Me.Label64.Text = "complemento dados emitente"
        Me.txt_complemento_dados_emitente.Location = New System.Drawing.Point(547, 1230)
        Me.txt_complemento_dados_emitente.Name = "txt_complemento_dados_emitente"
        Me.txt_complemento_dados_emitente.Size = New System.Drawing.Size(250, 20)
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(812, 1233)
        Me.Label63.Name = "Label63"
        Me.Label63.Text = "municipio dados emitente"
        Me.txt_municipio_dados_emitente.Location = New System.Drawing.Point(947, 1230)
        Me.txt_municipio_dados_emitente.Name = "txt_municipio_dados_emitente"
        Me.txt_municipio_dados_emitente.Size = New System.Drawing.Size(250, 20)
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(12, 1260)
        Me.Label62.Name = "Label62"
        Me.Label62.Text = "telefone dados emitente"
        Me.txt_telefone_dados_emitente.Location = New System.Drawing.Point(147, 1257)
        Me.txt_telefone_dados_emitente.Name = "txt_telefone_dados_emitente"
        Me.txt_telefone_dados_emitente.Size = New System.Drawing.Size(250, 20)
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(412, 1260)
        Me.Label61.Name = "Label61"
        Me.Label61.Text = "endereco dados emitente"
        Me.txt_endereco_dados_emitente.Location = New System.Drawing.Point(547, 1257)
        Me.txt_endereco_dados_emitente.Name = "txt_endereco_dados_emitente"
        Me.txt_endereco_dados_emitente.Size = New System.Drawing.Size(250, 20)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(812, 1260)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "cod municipio dados emitente"
        Me.txt_cod_municipio_dados_emitente.Location = New System.Drawing.Point(947, 1257)
        Me.txt_cod_municipio_dados_emitente.Name = "txt_cod_municipio_dados_emitente"
        Me.txt_cod_municipio_dados_emitente.Size = New System.Drawing.Size(250, 20)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 1287)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "nome fantasia emitente"
        Me.txt_nome_fantasia_emitente.Location = New System.Drawing.Point(147, 1284)
        Me.txt_nome_fantasia_emitente.Name = "txt_nome_fantasia_emitente"
        Me.txt_nome_fantasia_emitente.Size = New System.Drawing.Size(250, 20)
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(412, 1287)
        Me.Label80.Name = "Label80"
        Me.Label80.Text = "inscricao estadual"
        Me.txt_inscricao_estadual.Location = New System.Drawing.Point(547, 1284)
        Me.txt_inscricao_estadual.Name = "txt_inscricao_estadual"
        Me.txt_inscricao_estadual.Size = New System.Drawing.Size(250, 20)
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(812, 1287)
        Me.Label81.Name = "Label81"
        Me.Label81.Text = "cnpj dados emitente"
        Me.txt_cnpj_dados_emitente.Location = New System.Drawing.Point(947, 1284)
        Me.txt_cnpj_dados_emitente.Name = "txt_cnpj_dados_emitente"
        Me.txt_cnpj_dados_emitente.Size = New System.Drawing.Size(250, 20)
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(12, 1314)
        Me.Label82.Name = "Label82"
        Me.Label82.Text = "id venda"
        Me.txt_id_venda.Location = New System.Drawing.Point(147, 1311)
        Me.txt_id_venda.Name = "txt_id_venda"
        Me.txt_id_venda.Size = New System.Drawing.Size(250, 20)
        Me.bt_sair.Location = New System.Drawing.Point(547, 1311)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(250, 23)
        Me.bt_sair.Text = "sair"
        Me.bt_gerar.Location = New System.Drawing.Point(947, 1311)
        Me.bt_gerar.Name = "bt_gerar"
        Me.bt_gerar.Size = New System.Drawing.Size(250, 23)
        Me.bt_gerar.Text = "gerar"
        Me.bt_desfazer.Location = New System.Drawing.Point(147, 1338)
        Me.bt_desfazer.Name = "bt_desfazer"
        Me.bt_desfazer.Size = New System.Drawing.Size(250, 23)
        Me.bt_desfazer.Text = "desfazer"
        Me.bt_salvar.Location = New System.Drawing.Point(547, 1338)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(250, 23)
        Me.bt_salvar.Text = "salvar"
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(812, 1341)
        Me.Label87.Name = "Label87"
        Me.Label87.Text = "cfop dados gerais"
        Me.cmb_cfop_dados_gerais.Location = New System.Drawing.Point(947, 1338)
        Me.cmb_cfop_dados_gerais.Name = "cmb_cfop_dados_gerais"
        Me.cmb_cfop_dados_gerais.Size = New System.Drawing.Size(250, 21)
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(12, 1368)
        Me.Label86.Name = "Label86"
        Me.Label86.Text = "cliente"
        Me.txt_cliente.Location = New System.Drawing.Point(147, 1365)
        Me.txt_cliente.Name = "txt_cliente"
        Me.txt_cliente.Size = New System.Drawing.Size(250, 20)
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(412, 1368)
        Me.Label85.Name = "Label85"
        Me.Label85.Text = "nr nfe"
        Me.txt_nr_nfe.Location = New System.Drawing.Point(547, 1365)
        Me.txt_nr_nfe.Name = "txt_nr_nfe"
        Me.txt_nr_nfe.Size = New System.Drawing.Size(250, 20)
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(812, 1368)
        Me.Label84.Name = "Label84"
        Me.Label84.Text = "cfop dados gerais"
        Me.txt_cfop_dados_gerais.Location = New System.Drawing.Point(947, 1365)
        Me.txt_cfop_dados_gerais.Name = "txt_cfop_dados_gerais"
        Me.txt_cfop_dados_gerais.Size = New System.Drawing.Size(250, 20)
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(12, 1395)
        Me.Label83.Name = "Label83"
        Me.Label83.Text = "cfop"
        Me.txt_cfop.Location = New System.Drawing.Point(147, 1392)
        Me.txt_cfop.Name = "txt_cfop"
        Me.txt_cfop.Size = New System.Drawing.Size(250, 20)
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(412, 1395)
        Me.Label88.Name = "Label88"
        Me.Label88.Text = "crt emitente"
        Me.txt_crt_emitente.Location = New System.Drawing.Point(547, 1392)
        Me.txt_crt_emitente.Name = "txt_crt_emitente"
        Me.txt_crt_emitente.Size = New System.Drawing.Size(250, 20)
        Me.txt_retorno.Location = New System.Drawing.Point(947, 1392)
        Me.txt_retorno.Name = "txt_retorno"
        Me.txt_retorno.Size = New System.Drawing.Size(250, 20)
        Me.txt_id_item.Location = New System.Drawing.Point(147, 1419)
        Me.txt_id_item.Name = "txt_id_item"
        Me.txt_id_item.Size = New System.Drawing.Size(250, 20)
        Me.txt_markup.Location = New System.Drawing.Point(547, 1419)
        Me.txt_markup.Name = "txt_markup"
        Me.txt_markup.Size = New System.Drawing.Size(250, 20)
        Me.check_preview.Location = New System.Drawing.Point(947, 1419)
        Me.check_preview.Name = "check_preview"
        Me.check_preview.Size = New System.Drawing.Size(250, 20)
        Me.check_preview.Text = "preview"
        Me.txt_recibo.Location = New System.Drawing.Point(147, 1446)
        Me.txt_recibo.Name = "txt_recibo"
        Me.txt_recibo.Size = New System.Drawing.Size(250, 20)
        Me.Button3.Location = New System.Drawing.Point(547, 1446)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(250, 23)
        Me.Button3.Text = "Button3"
        Me.dtprotocolonfe.Location = New System.Drawing.Point(947, 1446)
        Me.dtprotocolonfe.Name = "dtprotocolonfe"
        Me.dtprotocolonfe.Size = New System.Drawing.Size(250, 20)
        Me.dtprotocolonfe.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.TXT_Justificativa.Location = New System.Drawing.Point(147, 1473)
        Me.TXT_Justificativa.Name = "TXT_Justificativa"
        Me.TXT_Justificativa.Size = New System.Drawing.Size(250, 20)
        Me.bt_imprimir.Location = New System.Drawing.Point(547, 1473)
        Me.bt_imprimir.Name = "bt_imprimir"
        Me.bt_imprimir.Size = New System.Drawing.Size(250, 23)
        Me.bt_imprimir.Text = "imprimir"
        Me.Btn_Ler_XML.Location = New System.Drawing.Point(947, 1473)
        Me.Btn_Ler_XML.Name = "Btn_Ler_XML"
        Me.Btn_Ler_XML.Size = New System.Drawing.Size(250, 23)
        Me.Btn_Ler_XML.Text = "Ler XML"
        Me.Button1.Location = New System.Drawing.Point(147, 1500)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(250, 23)
        Me.Button1.Text = "Button1"
        Me.pnl_cancela_nf.Location = New System.Drawing.Point(547, 1500)
        Me.pnl_cancela_nf.Name = "pnl_cancela_nf"
        Me.pnl_cancela_nf.Size = New System.Drawing.Size(250, 20)
        Me.bt_sair_cancelamento.Location = New System.Drawing.Point(947, 1500)
        Me.bt_sair_cancelamento.Name = "bt_sair_cancelamento"
        Me.bt_sair_cancelamento.Size = New System.Drawing.Size(250, 23)
        Me.bt_sair_cancelamento.Text = "sair cancelamento"
        Me.bt_cancelar.Location = New System.Drawing.Point(147, 1527)
        Me.bt_cancelar.Name = "bt_cancelar"
        Me.bt_cancelar.Size = New System.Drawing.Size(250, 23)
        Me.bt_cancelar.Text = "cancelar"
        Me.txt_canc_cpf_nf.Location = New System.Drawing.Point(547, 1527)
        Me.txt_canc_cpf_nf.Name = "txt_canc_cpf_nf"
        Me.txt_canc_cpf_nf.Size = New System.Drawing.Size(250, 20)
        Me.txt_canc_motivo_nf.Location = New System.Drawing.Point(947, 1527)
        Me.txt_canc_motivo_nf.Name = "txt_canc_motivo_nf"
        Me.txt_canc_motivo_nf.Size = New System.Drawing.Size(250, 20)
        Me.txt_canc_protocolo_nf.Location = New System.Drawing.Point(147, 1554)
        Me.txt_canc_protocolo_nf.Name = "txt_canc_protocolo_nf"
        Me.txt_canc_protocolo_nf.Size = New System.Drawing.Size(250, 20)
        Me.txt_canc_chave_nf.Location = New System.Drawing.Point(547, 1554)
        Me.txt_canc_chave_nf.Name = "txt_canc_chave_nf"
        Me.txt_canc_chave_nf.Size = New System.Drawing.Size(250, 20)
        Me.txt_canc_nr_nfe.Location = New System.Drawing.Point(947, 1554)
        Me.txt_canc_nr_nfe.Name = "txt_canc_nr_nfe"
        Me.txt_canc_nr_nfe.Size = New System.Drawing.Size(250, 20)
        Me.bt_inutilizar.Location = New System.Drawing.Point(147, 1581)
        Me.bt_inutilizar.Name = "bt_inutilizar"
        Me.bt_inutilizar.Size = New System.Drawing.Size(250, 23)
        Me.bt_inutilizar.Text = "inutilizar"
        Me.txt_nf_entrada_saida.Location = New System.Drawing.Point(547, 1581)
        Me.txt_nf_entrada_saida.Name = "txt_nf_entrada_saida"
        Me.txt_nf_entrada_saida.Size = New System.Drawing.Size(250, 20)
        '
        'frm_cad_nfe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1212, 700)
        Me.Controls.Add(Me.tab_controle)
        Me.Controls.Add(Me.dbg_dividir_parcelamento)
        Me.Controls.Add(Me.dbg_produto_nf)
        Me.Controls.Add(Me.bt_adicionar)
        Me.Controls.Add(Me.bt_excluir)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dt_emissao)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmb_cfop)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_vlr_icms_subst)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txt_vlr_ipi)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txt_base_calc_icms_subst)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txt_outras_desp)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txt_vlr_icms)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txt_numero_nf)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt_vlr_seguro)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt_base_calc_icms)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt_cond_pgto)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmb_cond_pgto)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.cmb_forma_pgto)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.cmb_transportadora)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.cmb_obs_nota)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txt_forma_pgto)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txt_cliente_codigo)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txt_nota_fiscal_referencia)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.dt_saida_mercadoria)
        Me.Controls.Add(Me.chk_imprimir_classificacao_fiscal)
        Me.Controls.Add(Me.chk_imprimir_somente_observacao)
        Me.Controls.Add(Me.chk_complemento_icms)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.txt_frete)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.cmb_finalidade)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.cmb_forma_emissao)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.txt_serie_nfe)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.txt_modelo)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.txt_chave)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.txt_processo)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.txt_protocolo)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.txt_lote)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.cmb_frete_por_conta)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.txt_vlr_total_nf)
        Me.Controls.Add(Me.txt_vlr_total_prod)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.cmb_tipo_emissao)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.cmb_tipo_pagamento)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label89)
        Me.Controls.Add(Me.txt_transportadora)
        Me.Controls.Add(Me.Label90)
        Me.Controls.Add(Me.txt_n_carga)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.txt_peso_liquido)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.txt_especie)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.cmb_uf_municipio)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.txt_inscricao)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.cmb_uf_placa_veiculo)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.txt_quantidade)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.txt_marca)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.txt_peso_bruto)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.txt_placa_veiculo)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.txt_cnpj)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.txt_endereco)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.txt_complemento)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.txt_municipio)
        Me.Controls.Add(Me.bt_recalcular)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.dt_inicial_vencimento)
        Me.Controls.Add(Me.label98)
        Me.Controls.Add(Me.label)
        Me.Controls.Add(Me.label99)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.txt_acrescimo)
        Me.Controls.Add(Me.Label59)
        Me.Controls.Add(Me.txt_primeira_parcela)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.txt_intervalo)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.txt_qtde_vezes)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.txt_quantidade_parcelas)
        Me.Controls.Add(Me.label78)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.txt_email_nfe)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.txt_endereco_dados_cliente)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.txt_bairro_dados_cliente)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.txt_cep_dados_cliente)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.txt_municipio_dados_cliente)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.txt_fone_fax_dados_cliente)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.txt_uf_dados_cliente)
        Me.Controls.Add(Me.Label79)
        Me.Controls.Add(Me.txt_pais)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.txt_inscricao_dados_cliente)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.txt_cnpj_dados_cliente)
        Me.Controls.Add(Me.Label75)
        Me.Controls.Add(Me.txt_cod_mun_cliente)
        Me.Controls.Add(Me.Label74)
        Me.Controls.Add(Me.txt_numero_dados_cliente)
        Me.Controls.Add(Me.Label73)
        Me.Controls.Add(Me.txt_cod_uf_dados_emitente)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.txt_chave_nfe_emitente)
        Me.Controls.Add(Me.Label71)
        Me.Controls.Add(Me.txt_numero_emitente)
        Me.Controls.Add(Me.Label70)
        Me.Controls.Add(Me.txt_cep_dados_emitente)
        Me.Controls.Add(Me.Label69)
        Me.Controls.Add(Me.txt_pais_dados_emitente)
        Me.Controls.Add(Me.Label68)
        Me.Controls.Add(Me.txt_uf_dados_emitente)
        Me.Controls.Add(Me.Label67)
        Me.Controls.Add(Me.txt_razao_social)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.txt_bairro_dados_emitente)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.txt_codigo_seg_emitente)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.txt_complemento_dados_emitente)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.txt_municipio_dados_emitente)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.txt_telefone_dados_emitente)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.txt_endereco_dados_emitente)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txt_cod_municipio_dados_emitente)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txt_nome_fantasia_emitente)
        Me.Controls.Add(Me.Label80)
        Me.Controls.Add(Me.txt_inscricao_estadual)
        Me.Controls.Add(Me.Label81)
        Me.Controls.Add(Me.txt_cnpj_dados_emitente)
        Me.Controls.Add(Me.Label82)
        Me.Controls.Add(Me.txt_id_venda)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.bt_gerar)
        Me.Controls.Add(Me.bt_desfazer)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.Label87)
        Me.Controls.Add(Me.cmb_cfop_dados_gerais)
        Me.Controls.Add(Me.Label86)
        Me.Controls.Add(Me.txt_cliente)
        Me.Controls.Add(Me.Label85)
        Me.Controls.Add(Me.txt_nr_nfe)
        Me.Controls.Add(Me.Label84)
        Me.Controls.Add(Me.txt_cfop_dados_gerais)
        Me.Controls.Add(Me.Label83)
        Me.Controls.Add(Me.txt_cfop)
        Me.Controls.Add(Me.Label88)
        Me.Controls.Add(Me.txt_crt_emitente)
        Me.Controls.Add(Me.txt_retorno)
        Me.Controls.Add(Me.txt_id_item)
        Me.Controls.Add(Me.txt_markup)
        Me.Controls.Add(Me.check_preview)
        Me.Controls.Add(Me.txt_recibo)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.dtprotocolonfe)
        Me.Controls.Add(Me.TXT_Justificativa)
        Me.Controls.Add(Me.bt_imprimir)
        Me.Controls.Add(Me.Btn_Ler_XML)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.pnl_cancela_nf)
        Me.Controls.Add(Me.bt_sair_cancelamento)
        Me.Controls.Add(Me.bt_cancelar)
        Me.Controls.Add(Me.txt_canc_cpf_nf)
        Me.Controls.Add(Me.txt_canc_motivo_nf)
        Me.Controls.Add(Me.txt_canc_protocolo_nf)
        Me.Controls.Add(Me.txt_canc_chave_nf)
        Me.Controls.Add(Me.txt_canc_nr_nfe)
        Me.Controls.Add(Me.bt_inutilizar)
        Me.Controls.Add(Me.txt_nf_entrada_saida)
        Me.KeyPreview = True
        Me.Name = "frm_cad_nfe"
        Me.Text = "Nota Fiscal de Saída - Eletrônica"
        CType(Me.dbg_produto_nf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_dividir_parcelamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bt_adicionar As System.Windows.Forms.Button
    Friend WithEvents bt_excluir As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dt_emissao As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tab_controle As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmb_cfop As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_vlr_icms_subst As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txt_vlr_ipi As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txt_base_calc_icms_subst As System.Windows.Forms.TextBox
    Friend WithEvents txt_outras_desp As System.Windows.Forms.TextBox
    Friend WithEvents txt_vlr_icms As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txt_numero_nf As System.Windows.Forms.TextBox
    Friend WithEvents txt_vlr_seguro As System.Windows.Forms.TextBox
    Friend WithEvents txt_base_calc_icms As System.Windows.Forms.TextBox
    Friend WithEvents txt_cond_pgto As System.Windows.Forms.TextBox
    Friend WithEvents cmb_cond_pgto As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_forma_pgto As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_transportadora As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_obs_nota As System.Windows.Forms.ComboBox
    Friend WithEvents txt_forma_pgto As System.Windows.Forms.TextBox
    Friend WithEvents txt_cliente_codigo As System.Windows.Forms.TextBox
    Friend WithEvents txt_nota_fiscal_referencia As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents dt_saida_mercadoria As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents chk_imprimir_classificacao_fiscal As System.Windows.Forms.CheckBox
    Friend WithEvents chk_imprimir_somente_observacao As System.Windows.Forms.CheckBox
    Friend WithEvents chk_complemento_icms As System.Windows.Forms.CheckBox
    Friend WithEvents txt_frete As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_finalidade As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_forma_emissao As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txt_serie_nfe As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txt_modelo As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txt_chave As System.Windows.Forms.TextBox
    Friend WithEvents txt_processo As System.Windows.Forms.TextBox
    Friend WithEvents txt_protocolo As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txt_lote As System.Windows.Forms.TextBox
    Friend WithEvents cmb_frete_por_conta As System.Windows.Forms.ComboBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
End Class
