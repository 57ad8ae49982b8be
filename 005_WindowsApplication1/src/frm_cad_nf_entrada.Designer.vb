Partial Class frm_cad_nf_entrada
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cad_nf_entrada))
        Me.tab_controle = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.dbg_nfe = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.dbg_item_venda = New System.Windows.Forms.DataGridView()
        Me.cod_interno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_produto_venda_b = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.quantidade_venda_b = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.produto_venda_b = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txt_id_ordem = New System.Windows.Forms.TextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txt_item_venda = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_numero_pedido_fabrica = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txt_id_interno_venda = New System.Windows.Forms.TextBox()
        Me.txt_id_venda_loja = New System.Windows.Forms.TextBox()
        Me.txt_id_pedido_fabrica = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txt_ordem_compra = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.chk_adicionar_custo = New System.Windows.Forms.CheckBox()
        Me.bt_importar = New System.Windows.Forms.Button()
        Me.bt_arquivo_xml = New System.Windows.Forms.Button()
        Me.txt_arquivo_xml = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txt_dados_adicionais = New System.Windows.Forms.TextBox()
        Me.txt_chave_acesso = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txt_protocolo_autorizacao = New System.Windows.Forms.TextBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.txt_vol_unitario = New System.Windows.Forms.TextBox()
        Me.txt_id_int_venda = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.bt_atualizar_produtos = New System.Windows.Forms.Button()
        Me.chk_financeiro = New System.Windows.Forms.CheckBox()
        Me.txt_um = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txt_valor_desconto = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.txt_valor_icms_subst = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txt_valor_icms = New System.Windows.Forms.TextBox()
        Me.txt_valor_frete = New System.Windows.Forms.TextBox()
        Me.txt_valor_seguro = New System.Windows.Forms.TextBox()
        Me.txt_outras_despesas = New System.Windows.Forms.TextBox()
        Me.txt_valor_total_ipi = New System.Windows.Forms.TextBox()
        Me.txt_valor_total_prod = New System.Windows.Forms.TextBox()
        Me.txt_valor_total_nota = New System.Windows.Forms.TextBox()
        Me.txt_base_icms_subst = New System.Windows.Forms.TextBox()
        Me.txt_base_calculo_icms = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cmb_condicao_pagamento = New System.Windows.Forms.ComboBox()
        Me.txt_condicao_pagamento = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.dbg_produtos = New System.Windows.Forms.DataGridView()
        Me.id_produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao_produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.unidade_medida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.quantidade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_unitario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.excluir = New System.Windows.Forms.DataGridViewImageColumn()
        Me.id_interno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Volume = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDVENDA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txt_vlr_ipi = New System.Windows.Forms.TextBox()
        Me.txt_vlr_icms = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmb_descricao_produto = New System.Windows.Forms.ComboBox()
        Me.txt_cod_prod = New System.Windows.Forms.TextBox()
        Me.txt_barras = New System.Windows.Forms.TextBox()
        Me.txt_vlr_total = New System.Windows.Forms.TextBox()
        Me.txt_quantidade = New System.Windows.Forms.TextBox()
        Me.txt_vlr_unitario = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmb_forma_pagto = New System.Windows.Forms.ComboBox()
        Me.txt_forma_pagto = New System.Windows.Forms.TextBox()
        Me.cmb_fornecedor = New System.Windows.Forms.ComboBox()
        Me.txt_fornecedor = New System.Windows.Forms.TextBox()
        Me.dt_saida = New System.Windows.Forms.DateTimePicker()
        Me.dt_emissao = New System.Windows.Forms.DateTimePicker()
        Me.txt_n_nota_fiscal = New System.Windows.Forms.TextBox()
        Me.cmb_cfop = New System.Windows.Forms.ComboBox()
        Me.dt_lancamento = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.cmb_deposito = New System.Windows.Forms.ComboBox()
        Me.cmb_nome_usuario = New System.Windows.Forms.ComboBox()
        Me.txt_id_usuario = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txt_especie_transportadora = New System.Windows.Forms.TextBox()
        Me.txt_peso_liquido_transportadora = New System.Windows.Forms.TextBox()
        Me.txt_peso_bruto_transportadora = New System.Windows.Forms.TextBox()
        Me.txt_marca_transportadora = New System.Windows.Forms.TextBox()
        Me.cmb_uf_transportadora = New System.Windows.Forms.ComboBox()
        Me.cmb_municipio_transportadora = New System.Windows.Forms.ComboBox()
        Me.txt_numero_transportadora = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txt_insc_transportadora = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txt_cnpj_transportadora = New System.Windows.Forms.TextBox()
        Me.cmb_transportadora = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txt_bairro_transportadora = New System.Windows.Forms.TextBox()
        Me.txt_municipio_transportadora = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txt_placa_veiculo_transportadora = New System.Windows.Forms.TextBox()
        Me.txt_transportadora = New System.Windows.Forms.TextBox()
        Me.txt_quantidade_transportadora = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txt_endereco_tranportadora = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.dbg_vencimentos = New System.Windows.Forms.DataGridView()
        Me.parcela = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vencimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.cmb_tipo_despesa = New System.Windows.Forms.ComboBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.lbl_lancar_balancete = New System.Windows.Forms.Label()
        Me.lbl_dc = New System.Windows.Forms.Label()
        Me.cmb_descricao_conta_contabil = New System.Windows.Forms.ComboBox()
        Me.cmb_descricao_historico_conta = New System.Windows.Forms.ComboBox()
        Me.txt_id_conta_contabil = New System.Windows.Forms.TextBox()
        Me.txt_id_historico_conta = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.dt_vencimentos = New System.Windows.Forms.DateTimePicker()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txt_qtde_parcela = New System.Windows.Forms.TextBox()
        Me.txt_valor_parcela = New System.Windows.Forms.TextBox()
        Me.txt_parcela_atual = New System.Windows.Forms.TextBox()
        Me.txt_primeira_parcela = New System.Windows.Forms.TextBox()
        Me.txt_intervalo = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txt_aliquota_ipi = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txt_aliquota_icms = New System.Windows.Forms.TextBox()
        Me.bt_excluir = New System.Windows.Forms.Button()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.cmb_versao_nota = New System.Windows.Forms.ComboBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.cmb_tipo_entrada = New System.Windows.Forms.ComboBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.cmb_alimentar_custo = New System.Windows.Forms.ComboBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.cmb_mercadoria_entregue = New System.Windows.Forms.Label()
        Me.cmb_mercadoria_recebida = New System.Windows.Forms.ComboBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.tab_controle.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.dbg_nfe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.dbg_item_venda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dbg_produtos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.dbg_vencimentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'tab_controle
        '
        Me.tab_controle.Controls.Add(Me.TabPage4)
        Me.tab_controle.Controls.Add(Me.TabPage1)
        Me.tab_controle.Controls.Add(Me.TabPage2)
        Me.tab_controle.Controls.Add(Me.TabPage3)
        Me.tab_controle.Location = New System.Drawing.Point(234, 90)
        Me.tab_controle.Name = "tab_controle"
        Me.tab_controle.SelectedIndex = 0
        Me.tab_controle.Size = New System.Drawing.Size(984, 493)
        Me.tab_controle.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.dbg_nfe)
        Me.TabPage4.Controls.Add(Me.Panel1)
        Me.TabPage4.Controls.Add(Me.GroupBox6)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(976, 467)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "NFe Entrada...importação"
        '
        'dbg_nfe
        '
        Me.dbg_nfe.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_nfe.Location = New System.Drawing.Point(967, 271)
        Me.dbg_nfe.Name = "dbg_nfe"
        Me.dbg_nfe.Size = New System.Drawing.Size(950, 264)
        Me.dbg_nfe.TabIndex = 53
        Me.dbg_nfe.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox8)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(12, 200)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(949, 250)
        Me.Panel1.TabIndex = 53
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.dbg_item_venda)
        Me.GroupBox8.Location = New System.Drawing.Point(10, 90)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(932, 157)
        Me.GroupBox8.TabIndex = 54
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Dados da venda"
        '
        'dbg_item_venda
        '
        Me.dbg_item_venda.BackgroundColor = System.Drawing.Color.White
        Me.dbg_item_venda.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_item_venda.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_item_venda.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cod_interno, Me.id_produto_venda_b, Me.quantidade_venda_b, Me.produto_venda_b})
        Me.dbg_item_venda.Location = New System.Drawing.Point(11, 24)
        Me.dbg_item_venda.Name = "dbg_item_venda"
        Me.dbg_item_venda.RowHeadersVisible = False
        Me.dbg_item_venda.Size = New System.Drawing.Size(915, 114)
        Me.dbg_item_venda.TabIndex = 0
        '
        'cod_interno
        '
        Me.cod_interno.HeaderText = "Cód.Interno"
        Me.cod_interno.Name = "cod_interno"
        '
        'id_produto_venda_b
        '
        Me.id_produto_venda_b.HeaderText = "Id Produto"
        Me.id_produto_venda_b.Name = "id_produto_venda_b"
        '
        'quantidade_venda_b
        '
        Me.quantidade_venda_b.HeaderText = "Qtde."
        Me.quantidade_venda_b.Name = "quantidade_venda_b"
        '
        'produto_venda_b
        '
        Me.produto_venda_b.HeaderText = "Produto"
        Me.produto_venda_b.Name = "produto_venda_b"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.txt_id_ordem)
        Me.GroupBox1.Controls.Add(Me.Label75)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.txt_item_venda)
        Me.GroupBox1.Controls.Add(Me.Label61)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txt_numero_pedido_fabrica)
        Me.GroupBox1.Controls.Add(Me.Label54)
        Me.GroupBox1.Controls.Add(Me.Label53)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.txt_id_interno_venda)
        Me.GroupBox1.Controls.Add(Me.txt_id_venda_loja)
        Me.GroupBox1.Controls.Add(Me.txt_id_pedido_fabrica)
        Me.GroupBox1.Controls.Add(Me.Label51)
        Me.GroupBox1.Controls.Add(Me.txt_ordem_compra)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(933, 70)
        Me.GroupBox1.TabIndex = 53
        Me.GroupBox1.TabStop = False
        '
        'txt_id_ordem
        '
        Me.txt_id_ordem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_ordem.Location = New System.Drawing.Point(714, 31)
        Me.txt_id_ordem.Name = "txt_id_ordem"
        Me.txt_id_ordem.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_ordem.TabIndex = 41
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(711, 17)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(106, 13)
        Me.Label75.TabIndex = 40
        Me.Label75.Text = "Ordem de serviço"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(453, 30)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(36, 22)
        Me.Button2.TabIndex = 39
        Me.Button2.Text = "..."
        Me.ToolTip1.SetToolTip(Me.Button2, "Pesquisa ID da venda")
        Me.Button2.UseVisualStyleBackColor = False
        '
        'txt_item_venda
        '
        Me.txt_item_venda.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_item_venda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_item_venda.Location = New System.Drawing.Point(830, 31)
        Me.txt_item_venda.Name = "txt_item_venda"
        Me.txt_item_venda.Size = New System.Drawing.Size(97, 20)
        Me.txt_item_venda.TabIndex = 38
        Me.txt_item_venda.Visible = False
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(827, 15)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(88, 13)
        Me.Label61.TabIndex = 37
        Me.Label61.Text = "Item da venda"
        Me.Label61.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(596, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 13)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Pedido fábrica"
        '
        'txt_numero_pedido_fabrica
        '
        Me.txt_numero_pedido_fabrica.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_numero_pedido_fabrica.Location = New System.Drawing.Point(599, 31)
        Me.txt_numero_pedido_fabrica.Name = "txt_numero_pedido_fabrica"
        Me.txt_numero_pedido_fabrica.Size = New System.Drawing.Size(100, 20)
        Me.txt_numero_pedido_fabrica.TabIndex = 36
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(495, 15)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(62, 13)
        Me.Label54.TabIndex = 22
        Me.Label54.Text = "Id Interno"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(344, 15)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(90, 13)
        Me.Label53.TabIndex = 21
        Me.Label53.Text = "Id. Venda Loja"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(229, 15)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(111, 13)
        Me.Label52.TabIndex = 20
        Me.Label52.Text = "Id. Pedido Fábrica"
        '
        'txt_id_interno_venda
        '
        Me.txt_id_interno_venda.BackColor = System.Drawing.Color.White
        Me.txt_id_interno_venda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_interno_venda.Location = New System.Drawing.Point(495, 31)
        Me.txt_id_interno_venda.MaxLength = 6
        Me.txt_id_interno_venda.Name = "txt_id_interno_venda"
        Me.txt_id_interno_venda.Size = New System.Drawing.Size(88, 20)
        Me.txt_id_interno_venda.TabIndex = 35
        '
        'txt_id_venda_loja
        '
        Me.txt_id_venda_loja.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_venda_loja.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_venda_loja.Location = New System.Drawing.Point(347, 31)
        Me.txt_id_venda_loja.Name = "txt_id_venda_loja"
        Me.txt_id_venda_loja.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_venda_loja.TabIndex = 34
        '
        'txt_id_pedido_fabrica
        '
        Me.txt_id_pedido_fabrica.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_pedido_fabrica.Location = New System.Drawing.Point(231, 31)
        Me.txt_id_pedido_fabrica.Name = "txt_id_pedido_fabrica"
        Me.txt_id_pedido_fabrica.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_pedido_fabrica.TabIndex = 33
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(112, 15)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(106, 13)
        Me.Label51.TabIndex = 16
        Me.Label51.Text = "Ordem de compra"
        '
        'txt_ordem_compra
        '
        Me.txt_ordem_compra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_ordem_compra.Location = New System.Drawing.Point(112, 31)
        Me.txt_ordem_compra.Name = "txt_ordem_compra"
        Me.txt_ordem_compra.Size = New System.Drawing.Size(104, 20)
        Me.txt_ordem_compra.TabIndex = 32
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.White
        Me.GroupBox6.Controls.Add(Me.Label72)
        Me.GroupBox6.Controls.Add(Me.Label63)
        Me.GroupBox6.Controls.Add(Me.chk_adicionar_custo)
        Me.GroupBox6.Controls.Add(Me.bt_importar)
        Me.GroupBox6.Controls.Add(Me.bt_arquivo_xml)
        Me.GroupBox6.Controls.Add(Me.txt_arquivo_xml)
        Me.GroupBox6.Controls.Add(Me.Label62)
        Me.GroupBox6.Controls.Add(Me.Label46)
        Me.GroupBox6.Controls.Add(Me.txt_dados_adicionais)
        Me.GroupBox6.Controls.Add(Me.txt_chave_acesso)
        Me.GroupBox6.Controls.Add(Me.Label50)
        Me.GroupBox6.Controls.Add(Me.Label49)
        Me.GroupBox6.Controls.Add(Me.txt_protocolo_autorizacao)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(949, 187)
        Me.GroupBox6.TabIndex = 52
        Me.GroupBox6.TabStop = False
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(26, 35)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(45, 13)
        Me.Label72.TabIndex = 56
        Me.Label72.Text = "Label72"
        Me.Label72.Visible = False
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Blue
        Me.Label63.Location = New System.Drawing.Point(6, 166)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(712, 13)
        Me.Label63.TabIndex = 55
        Me.Label63.Text = "No caso do produto, será substituido o valor que consta por este. No caso do valo" & _
    "r total será acrescentado mais este valor."
        '
        'chk_adicionar_custo
        '
        Me.chk_adicionar_custo.AutoSize = True
        Me.chk_adicionar_custo.Checked = True
        Me.chk_adicionar_custo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_adicionar_custo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_adicionar_custo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_adicionar_custo.ForeColor = System.Drawing.Color.Red
        Me.chk_adicionar_custo.Location = New System.Drawing.Point(9, 146)
        Me.chk_adicionar_custo.Name = "chk_adicionar_custo"
        Me.chk_adicionar_custo.Size = New System.Drawing.Size(197, 17)
        Me.chk_adicionar_custo.TabIndex = 54
        Me.chk_adicionar_custo.Text = "Alterar o custo da mercadoria?"
        Me.chk_adicionar_custo.UseVisualStyleBackColor = True
        Me.chk_adicionar_custo.Visible = False
        '
        'bt_importar
        '
        Me.bt_importar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_importar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_importar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_importar.ForeColor = System.Drawing.Color.White
        Me.bt_importar.Location = New System.Drawing.Point(829, 16)
        Me.bt_importar.Name = "bt_importar"
        Me.bt_importar.Size = New System.Drawing.Size(113, 23)
        Me.bt_importar.TabIndex = 53
        Me.bt_importar.Text = "Importar"
        Me.bt_importar.UseVisualStyleBackColor = False
        '
        'bt_arquivo_xml
        '
        Me.bt_arquivo_xml.BackColor = System.Drawing.Color.SlateGray
        Me.bt_arquivo_xml.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_arquivo_xml.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_arquivo_xml.ForeColor = System.Drawing.Color.White
        Me.bt_arquivo_xml.Location = New System.Drawing.Point(781, 16)
        Me.bt_arquivo_xml.Name = "bt_arquivo_xml"
        Me.bt_arquivo_xml.Size = New System.Drawing.Size(42, 23)
        Me.bt_arquivo_xml.TabIndex = 52
        Me.bt_arquivo_xml.Text = "..."
        Me.bt_arquivo_xml.UseVisualStyleBackColor = False
        '
        'txt_arquivo_xml
        '
        Me.txt_arquivo_xml.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_arquivo_xml.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_arquivo_xml.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_arquivo_xml.Location = New System.Drawing.Point(128, 16)
        Me.txt_arquivo_xml.Name = "txt_arquivo_xml"
        Me.txt_arquivo_xml.Size = New System.Drawing.Size(647, 20)
        Me.txt_arquivo_xml.TabIndex = 51
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(19, 19)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(106, 13)
        Me.Label62.TabIndex = 50
        Me.Label62.Text = "Caminho do arq XML"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(35, 46)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(90, 13)
        Me.Label46.TabIndex = 45
        Me.Label46.Text = "Chave de acesso"
        '
        'txt_dados_adicionais
        '
        Me.txt_dados_adicionais.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_dados_adicionais.Location = New System.Drawing.Point(128, 95)
        Me.txt_dados_adicionais.Multiline = True
        Me.txt_dados_adicionais.Name = "txt_dados_adicionais"
        Me.txt_dados_adicionais.Size = New System.Drawing.Size(814, 45)
        Me.txt_dados_adicionais.TabIndex = 39
        '
        'txt_chave_acesso
        '
        Me.txt_chave_acesso.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_chave_acesso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_chave_acesso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_chave_acesso.Location = New System.Drawing.Point(128, 42)
        Me.txt_chave_acesso.Name = "txt_chave_acesso"
        Me.txt_chave_acesso.Size = New System.Drawing.Size(814, 20)
        Me.txt_chave_acesso.TabIndex = 37
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(60, 97)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(65, 13)
        Me.Label50.TabIndex = 49
        Me.Label50.Text = "Observação"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(15, 72)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(110, 13)
        Me.Label49.TabIndex = 47
        Me.Label49.Text = "Protocolo autorização"
        '
        'txt_protocolo_autorizacao
        '
        Me.txt_protocolo_autorizacao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_protocolo_autorizacao.Location = New System.Drawing.Point(128, 69)
        Me.txt_protocolo_autorizacao.Name = "txt_protocolo_autorizacao"
        Me.txt_protocolo_autorizacao.Size = New System.Drawing.Size(814, 20)
        Me.txt_protocolo_autorizacao.TabIndex = 38
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.Button5)
        Me.TabPage1.Controls.Add(Me.Label70)
        Me.TabPage1.Controls.Add(Me.txt_vol_unitario)
        Me.TabPage1.Controls.Add(Me.txt_id_int_venda)
        Me.TabPage1.Controls.Add(Me.Label69)
        Me.TabPage1.Controls.Add(Me.bt_atualizar_produtos)
        Me.TabPage1.Controls.Add(Me.chk_financeiro)
        Me.TabPage1.Controls.Add(Me.txt_um)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.cmb_condicao_pagamento)
        Me.TabPage1.Controls.Add(Me.txt_condicao_pagamento)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.dbg_produtos)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.txt_vlr_ipi)
        Me.TabPage1.Controls.Add(Me.txt_vlr_icms)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.cmb_descricao_produto)
        Me.TabPage1.Controls.Add(Me.txt_cod_prod)
        Me.TabPage1.Controls.Add(Me.txt_barras)
        Me.TabPage1.Controls.Add(Me.txt_vlr_total)
        Me.TabPage1.Controls.Add(Me.txt_quantidade)
        Me.TabPage1.Controls.Add(Me.txt_vlr_unitario)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.cmb_forma_pagto)
        Me.TabPage1.Controls.Add(Me.txt_forma_pagto)
        Me.TabPage1.Controls.Add(Me.cmb_fornecedor)
        Me.TabPage1.Controls.Add(Me.txt_fornecedor)
        Me.TabPage1.Controls.Add(Me.dt_saida)
        Me.TabPage1.Controls.Add(Me.dt_emissao)
        Me.TabPage1.Controls.Add(Me.txt_n_nota_fiscal)
        Me.TabPage1.Controls.Add(Me.cmb_cfop)
        Me.TabPage1.Controls.Add(Me.dt_lancamento)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(976, 467)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Dados Gerais"
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.SlateGray
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(891, 98)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(44, 34)
        Me.Button5.TabIndex = 49
        Me.Button5.Text = "A"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(744, 97)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(25, 13)
        Me.Label70.TabIndex = 48
        Me.Label70.Text = "Vol."
        '
        'txt_vol_unitario
        '
        Me.txt_vol_unitario.BackColor = System.Drawing.Color.Red
        Me.txt_vol_unitario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_vol_unitario.ForeColor = System.Drawing.Color.White
        Me.txt_vol_unitario.Location = New System.Drawing.Point(744, 112)
        Me.txt_vol_unitario.Name = "txt_vol_unitario"
        Me.txt_vol_unitario.Size = New System.Drawing.Size(36, 20)
        Me.txt_vol_unitario.TabIndex = 16
        '
        'txt_id_int_venda
        '
        Me.txt_id_int_venda.BackColor = System.Drawing.Color.Red
        Me.txt_id_int_venda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_int_venda.ForeColor = System.Drawing.Color.White
        Me.txt_id_int_venda.Location = New System.Drawing.Point(786, 112)
        Me.txt_id_int_venda.Name = "txt_id_int_venda"
        Me.txt_id_int_venda.Size = New System.Drawing.Size(52, 20)
        Me.txt_id_int_venda.TabIndex = 17
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(785, 97)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(53, 13)
        Me.Label69.TabIndex = 45
        Me.Label69.Text = "Id.Int.Ven"
        '
        'bt_atualizar_produtos
        '
        Me.bt_atualizar_produtos.Image = My.Resources.Resources.atualizar
        Me.bt_atualizar_produtos.Location = New System.Drawing.Point(372, 110)
        Me.bt_atualizar_produtos.Name = "bt_atualizar_produtos"
        Me.bt_atualizar_produtos.Size = New System.Drawing.Size(32, 22)
        Me.bt_atualizar_produtos.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.bt_atualizar_produtos, "Clique duas vezes para atualizar o cadastro de produto")
        Me.bt_atualizar_produtos.UseVisualStyleBackColor = True
        '
        'chk_financeiro
        '
        Me.chk_financeiro.AutoSize = True
        Me.chk_financeiro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_financeiro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_financeiro.ForeColor = System.Drawing.Color.Red
        Me.chk_financeiro.Location = New System.Drawing.Point(899, 66)
        Me.chk_financeiro.Name = "chk_financeiro"
        Me.chk_financeiro.Size = New System.Drawing.Size(47, 17)
        Me.chk_financeiro.TabIndex = 43
        Me.chk_financeiro.Text = "Fin?"
        Me.ToolTip1.SetToolTip(Me.chk_financeiro, "Marque aqui para lançar no financeiro a nota.")
        Me.chk_financeiro.UseVisualStyleBackColor = True
        '
        'txt_um
        '
        Me.txt_um.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_um.Enabled = False
        Me.txt_um.Location = New System.Drawing.Point(406, 112)
        Me.txt_um.Name = "txt_um"
        Me.txt_um.Size = New System.Drawing.Size(29, 20)
        Me.txt_um.TabIndex = 42
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.txt_valor_desconto)
        Me.GroupBox3.Controls.Add(Me.Label74)
        Me.GroupBox3.Controls.Add(Me.txt_valor_icms_subst)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.txt_valor_icms)
        Me.GroupBox3.Controls.Add(Me.txt_valor_frete)
        Me.GroupBox3.Controls.Add(Me.txt_valor_seguro)
        Me.GroupBox3.Controls.Add(Me.txt_outras_despesas)
        Me.GroupBox3.Controls.Add(Me.txt_valor_total_ipi)
        Me.GroupBox3.Controls.Add(Me.txt_valor_total_prod)
        Me.GroupBox3.Controls.Add(Me.txt_valor_total_nota)
        Me.GroupBox3.Controls.Add(Me.txt_base_icms_subst)
        Me.GroupBox3.Controls.Add(Me.txt_base_calculo_icms)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(34, 364)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(902, 100)
        Me.GroupBox3.TabIndex = 41
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Totais da Nota Fiscal"
        '
        'txt_valor_desconto
        '
        Me.txt_valor_desconto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_desconto.Location = New System.Drawing.Point(485, 71)
        Me.txt_valor_desconto.Name = "txt_valor_desconto"
        Me.txt_valor_desconto.Size = New System.Drawing.Size(94, 20)
        Me.txt_valor_desconto.TabIndex = 30
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(482, 55)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(112, 13)
        Me.Label74.TabIndex = 37
        Me.Label74.Text = "Valor do Desconto"
        '
        'txt_valor_icms_subst
        '
        Me.txt_valor_icms_subst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_icms_subst.Location = New System.Drawing.Point(381, 34)
        Me.txt_valor_icms_subst.Name = "txt_valor_icms_subst"
        Me.txt_valor_icms_subst.Size = New System.Drawing.Size(94, 20)
        Me.txt_valor_icms_subst.TabIndex = 36
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(380, 18)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(102, 13)
        Me.Label40.TabIndex = 35
        Me.Label40.Text = "Valor ICMS Subs"
        '
        'txt_valor_icms
        '
        Me.txt_valor_icms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_icms.Enabled = False
        Me.txt_valor_icms.Location = New System.Drawing.Point(160, 33)
        Me.txt_valor_icms.Name = "txt_valor_icms"
        Me.txt_valor_icms.Size = New System.Drawing.Size(95, 20)
        Me.txt_valor_icms.TabIndex = 34
        '
        'txt_valor_frete
        '
        Me.txt_valor_frete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_frete.Location = New System.Drawing.Point(36, 71)
        Me.txt_valor_frete.Name = "txt_valor_frete"
        Me.txt_valor_frete.Size = New System.Drawing.Size(98, 20)
        Me.txt_valor_frete.TabIndex = 32
        '
        'txt_valor_seguro
        '
        Me.txt_valor_seguro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_seguro.Location = New System.Drawing.Point(160, 71)
        Me.txt_valor_seguro.Name = "txt_valor_seguro"
        Me.txt_valor_seguro.Size = New System.Drawing.Size(95, 20)
        Me.txt_valor_seguro.TabIndex = 31
        '
        'txt_outras_despesas
        '
        Me.txt_outras_despesas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_outras_despesas.Location = New System.Drawing.Point(275, 71)
        Me.txt_outras_despesas.Name = "txt_outras_despesas"
        Me.txt_outras_despesas.Size = New System.Drawing.Size(94, 20)
        Me.txt_outras_despesas.TabIndex = 30
        '
        'txt_valor_total_ipi
        '
        Me.txt_valor_total_ipi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_total_ipi.Location = New System.Drawing.Point(379, 71)
        Me.txt_valor_total_ipi.Name = "txt_valor_total_ipi"
        Me.txt_valor_total_ipi.Size = New System.Drawing.Size(94, 20)
        Me.txt_valor_total_ipi.TabIndex = 29
        '
        'txt_valor_total_prod
        '
        Me.txt_valor_total_prod.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txt_valor_total_prod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_total_prod.Enabled = False
        Me.txt_valor_total_prod.Location = New System.Drawing.Point(722, 29)
        Me.txt_valor_total_prod.Name = "txt_valor_total_prod"
        Me.txt_valor_total_prod.Size = New System.Drawing.Size(136, 20)
        Me.txt_valor_total_prod.TabIndex = 28
        '
        'txt_valor_total_nota
        '
        Me.txt_valor_total_nota.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txt_valor_total_nota.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_total_nota.Enabled = False
        Me.txt_valor_total_nota.Location = New System.Drawing.Point(722, 71)
        Me.txt_valor_total_nota.Name = "txt_valor_total_nota"
        Me.txt_valor_total_nota.Size = New System.Drawing.Size(136, 20)
        Me.txt_valor_total_nota.TabIndex = 27
        '
        'txt_base_icms_subst
        '
        Me.txt_base_icms_subst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_base_icms_subst.Location = New System.Drawing.Point(274, 33)
        Me.txt_base_icms_subst.Name = "txt_base_icms_subst"
        Me.txt_base_icms_subst.Size = New System.Drawing.Size(95, 20)
        Me.txt_base_icms_subst.TabIndex = 33
        '
        'txt_base_calculo_icms
        '
        Me.txt_base_calculo_icms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_base_calculo_icms.Enabled = False
        Me.txt_base_calculo_icms.Location = New System.Drawing.Point(36, 34)
        Me.txt_base_calculo_icms.Name = "txt_base_calculo_icms"
        Me.txt_base_calculo_icms.Size = New System.Drawing.Size(98, 20)
        Me.txt_base_calculo_icms.TabIndex = 26
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(36, 18)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(115, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Base Calculo ICMS"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(157, 19)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(88, 13)
        Me.Label29.TabIndex = 11
        Me.Label29.Text = "Valor do ICMS"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(721, 55)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(118, 13)
        Me.Label38.TabIndex = 20
        Me.Label38.Text = "Valor Total da Nota"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(272, 19)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(109, 13)
        Me.Label37.TabIndex = 19
        Me.Label37.Text = "Base ICMS Subst."
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(36, 55)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(87, 13)
        Me.Label33.TabIndex = 15
        Me.Label33.Text = "Valor do Frete"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(160, 55)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(98, 13)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "Valor do Seguro"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(272, 55)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(103, 13)
        Me.Label28.TabIndex = 10
        Me.Label28.Text = "Outras Despesas"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(380, 55)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(89, 13)
        Me.Label31.TabIndex = 13
        Me.Label31.Text = "Valor Total IPI"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(721, 15)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(121, 13)
        Me.Label32.TabIndex = 14
        Me.Label32.Text = "Valor Total do Prod."
        '
        'cmb_condicao_pagamento
        '
        Me.cmb_condicao_pagamento.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_condicao_pagamento.FormattingEnabled = True
        Me.cmb_condicao_pagamento.Location = New System.Drawing.Point(656, 65)
        Me.cmb_condicao_pagamento.Name = "cmb_condicao_pagamento"
        Me.cmb_condicao_pagamento.Size = New System.Drawing.Size(236, 21)
        Me.cmb_condicao_pagamento.TabIndex = 7
        '
        'txt_condicao_pagamento
        '
        Me.txt_condicao_pagamento.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_condicao_pagamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_condicao_pagamento.Enabled = False
        Me.txt_condicao_pagamento.Location = New System.Drawing.Point(582, 66)
        Me.txt_condicao_pagamento.Name = "txt_condicao_pagamento"
        Me.txt_condicao_pagamento.Size = New System.Drawing.Size(68, 20)
        Me.txt_condicao_pagamento.TabIndex = 39
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(512, 70)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(70, 13)
        Me.Label27.TabIndex = 38
        Me.Label27.Text = "Cond.Pgto."
        '
        'dbg_produtos
        '
        Me.dbg_produtos.BackgroundColor = System.Drawing.Color.White
        Me.dbg_produtos.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_produtos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dbg_produtos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_produtos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_produto, Me.descricao_produto, Me.unidade_medida, Me.quantidade, Me.valor_unitario, Me.valor_total, Me.excluir, Me.id_interno, Me.Volume, Me.IDVENDA})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_produtos.DefaultCellStyle = DataGridViewCellStyle1
        Me.dbg_produtos.Location = New System.Drawing.Point(34, 139)
        Me.dbg_produtos.Name = "dbg_produtos"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_produtos.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dbg_produtos.Size = New System.Drawing.Size(902, 219)
        Me.dbg_produtos.TabIndex = 37
        '
        'id_produto
        '
        Me.id_produto.HeaderText = "Id Produto"
        Me.id_produto.Name = "id_produto"
        '
        'descricao_produto
        '
        Me.descricao_produto.HeaderText = "Descrição Produto"
        Me.descricao_produto.Name = "descricao_produto"
        '
        'unidade_medida
        '
        Me.unidade_medida.HeaderText = "UM"
        Me.unidade_medida.Name = "unidade_medida"
        '
        'quantidade
        '
        Me.quantidade.HeaderText = "Quant."
        Me.quantidade.Name = "quantidade"
        '
        'valor_unitario
        '
        Me.valor_unitario.HeaderText = "Vlr.Unit."
        Me.valor_unitario.Name = "valor_unitario"
        '
        'valor_total
        '
        Me.valor_total.HeaderText = "Vlr.Total"
        Me.valor_total.Name = "valor_total"
        '
        'excluir
        '
        Me.excluir.HeaderText = "Excluir"
        Me.excluir.Image = CType(resources.GetObject("excluir.Image"), System.Drawing.Image)
        Me.excluir.Name = "excluir"
        Me.excluir.Visible = False
        '
        'id_interno
        '
        Me.id_interno.HeaderText = "Id. Int."
        Me.id_interno.Name = "id_interno"
        Me.id_interno.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.id_interno.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Volume
        '
        Me.Volume.HeaderText = "Volume"
        Me.Volume.Name = "Volume"
        Me.Volume.Visible = False
        '
        'IDVENDA
        '
        Me.IDVENDA.HeaderText = "IDVENDA"
        Me.IDVENDA.Name = "IDVENDA"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SlateGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(844, 98)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(44, 34)
        Me.Button1.TabIndex = 18
        Me.Button1.Text = "+"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'txt_vlr_ipi
        '
        Me.txt_vlr_ipi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_vlr_ipi.Location = New System.Drawing.Point(692, 112)
        Me.txt_vlr_ipi.Name = "txt_vlr_ipi"
        Me.txt_vlr_ipi.Size = New System.Drawing.Size(48, 20)
        Me.txt_vlr_ipi.TabIndex = 15
        '
        'txt_vlr_icms
        '
        Me.txt_vlr_icms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_vlr_icms.Location = New System.Drawing.Point(645, 112)
        Me.txt_vlr_icms.Name = "txt_vlr_icms"
        Me.txt_vlr_icms.Size = New System.Drawing.Size(45, 20)
        Me.txt_vlr_icms.TabIndex = 14
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(692, 96)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 13)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "Vlr IPI"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(638, 96)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 13)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "Vlr ICMS"
        '
        'cmb_descricao_produto
        '
        Me.cmb_descricao_produto.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_descricao_produto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_descricao_produto.FormattingEnabled = True
        Me.cmb_descricao_produto.Location = New System.Drawing.Point(95, 112)
        Me.cmb_descricao_produto.Name = "cmb_descricao_produto"
        Me.cmb_descricao_produto.Size = New System.Drawing.Size(271, 21)
        Me.cmb_descricao_produto.TabIndex = 10
        '
        'txt_cod_prod
        '
        Me.txt_cod_prod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cod_prod.Location = New System.Drawing.Point(34, 112)
        Me.txt_cod_prod.Name = "txt_cod_prod"
        Me.txt_cod_prod.Size = New System.Drawing.Size(58, 20)
        Me.txt_cod_prod.TabIndex = 8
        '
        'txt_barras
        '
        Me.txt_barras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_barras.Location = New System.Drawing.Point(98, 112)
        Me.txt_barras.Name = "txt_barras"
        Me.txt_barras.Size = New System.Drawing.Size(44, 20)
        Me.txt_barras.TabIndex = 9
        Me.txt_barras.Visible = False
        '
        'txt_vlr_total
        '
        Me.txt_vlr_total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_vlr_total.Location = New System.Drawing.Point(576, 112)
        Me.txt_vlr_total.Name = "txt_vlr_total"
        Me.txt_vlr_total.Size = New System.Drawing.Size(62, 20)
        Me.txt_vlr_total.TabIndex = 13
        '
        'txt_quantidade
        '
        Me.txt_quantidade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_quantidade.Location = New System.Drawing.Point(441, 113)
        Me.txt_quantidade.Name = "txt_quantidade"
        Me.txt_quantidade.Size = New System.Drawing.Size(62, 20)
        Me.txt_quantidade.TabIndex = 11
        Me.txt_quantidade.Text = "0,00"
        '
        'txt_vlr_unitario
        '
        Me.txt_vlr_unitario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_vlr_unitario.Location = New System.Drawing.Point(509, 113)
        Me.txt_vlr_unitario.Name = "txt_vlr_unitario"
        Me.txt_vlr_unitario.Size = New System.Drawing.Size(62, 20)
        Me.txt_vlr_unitario.TabIndex = 12
        Me.txt_vlr_unitario.Text = "0,000"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(573, 97)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 13)
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "Vlr. Total"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(506, 97)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(61, 13)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "Vlr. Unitario"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(441, 97)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(62, 13)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "Quantidade"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(405, 97)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(30, 13)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "U.M."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(92, 96)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Descrição do Produto"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(95, 96)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Barras"
        Me.Label10.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(31, 96)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Cód. Prod."
        '
        'cmb_forma_pagto
        '
        Me.cmb_forma_pagto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_forma_pagto.FormattingEnabled = True
        Me.cmb_forma_pagto.Location = New System.Drawing.Point(218, 66)
        Me.cmb_forma_pagto.Name = "cmb_forma_pagto"
        Me.cmb_forma_pagto.Size = New System.Drawing.Size(292, 21)
        Me.cmb_forma_pagto.TabIndex = 6
        '
        'txt_forma_pagto
        '
        Me.txt_forma_pagto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_forma_pagto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_forma_pagto.Enabled = False
        Me.txt_forma_pagto.Location = New System.Drawing.Point(144, 67)
        Me.txt_forma_pagto.Name = "txt_forma_pagto"
        Me.txt_forma_pagto.Size = New System.Drawing.Size(68, 20)
        Me.txt_forma_pagto.TabIndex = 14
        '
        'cmb_fornecedor
        '
        Me.cmb_fornecedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_fornecedor.FormattingEnabled = True
        Me.cmb_fornecedor.Location = New System.Drawing.Point(218, 38)
        Me.cmb_fornecedor.Name = "cmb_fornecedor"
        Me.cmb_fornecedor.Size = New System.Drawing.Size(718, 21)
        Me.cmb_fornecedor.TabIndex = 5
        '
        'txt_fornecedor
        '
        Me.txt_fornecedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_fornecedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_fornecedor.Enabled = False
        Me.txt_fornecedor.Location = New System.Drawing.Point(144, 39)
        Me.txt_fornecedor.Name = "txt_fornecedor"
        Me.txt_fornecedor.Size = New System.Drawing.Size(68, 20)
        Me.txt_fornecedor.TabIndex = 12
        '
        'dt_saida
        '
        Me.dt_saida.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_saida.Location = New System.Drawing.Point(824, 10)
        Me.dt_saida.Name = "dt_saida"
        Me.dt_saida.Size = New System.Drawing.Size(112, 20)
        Me.dt_saida.TabIndex = 4
        '
        'dt_emissao
        '
        Me.dt_emissao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_emissao.Location = New System.Drawing.Point(620, 10)
        Me.dt_emissao.Name = "dt_emissao"
        Me.dt_emissao.Size = New System.Drawing.Size(104, 20)
        Me.dt_emissao.TabIndex = 3
        '
        'txt_n_nota_fiscal
        '
        Me.txt_n_nota_fiscal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_n_nota_fiscal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_n_nota_fiscal.Location = New System.Drawing.Point(426, 10)
        Me.txt_n_nota_fiscal.MaxLength = 9
        Me.txt_n_nota_fiscal.Name = "txt_n_nota_fiscal"
        Me.txt_n_nota_fiscal.Size = New System.Drawing.Size(84, 20)
        Me.txt_n_nota_fiscal.TabIndex = 2
        '
        'cmb_cfop
        '
        Me.cmb_cfop.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_cfop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_cfop.FormattingEnabled = True
        Me.cmb_cfop.Location = New System.Drawing.Point(307, 10)
        Me.cmb_cfop.Name = "cmb_cfop"
        Me.cmb_cfop.Size = New System.Drawing.Size(60, 21)
        Me.cmb_cfop.TabIndex = 1
        '
        'dt_lancamento
        '
        Me.dt_lancamento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_lancamento.Location = New System.Drawing.Point(144, 10)
        Me.dt_lancamento.Name = "dt_lancamento"
        Me.dt_lancamento.Size = New System.Drawing.Size(104, 20)
        Me.dt_lancamento.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(42, 70)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Forma de Pagto."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(70, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Fornecedor"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(732, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Data de Saída"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(516, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Data de Emissão"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(370, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "N Fiscal"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(251, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "C.F.O.P."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(42, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Data de Lançto."
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.Button3)
        Me.TabPage2.Controls.Add(Me.Label76)
        Me.TabPage2.Controls.Add(Me.cmb_deposito)
        Me.TabPage2.Controls.Add(Me.cmb_nome_usuario)
        Me.TabPage2.Controls.Add(Me.txt_id_usuario)
        Me.TabPage2.Controls.Add(Me.Label67)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(976, 467)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Transportes"
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(239, 344)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(30, 21)
        Me.Button3.TabIndex = 18
        Me.Button3.Text = "X"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(58, 347)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(49, 13)
        Me.Label76.TabIndex = 17
        Me.Label76.Text = "Deposito"
        '
        'cmb_deposito
        '
        Me.cmb_deposito.FormattingEnabled = True
        Me.cmb_deposito.Location = New System.Drawing.Point(111, 344)
        Me.cmb_deposito.Name = "cmb_deposito"
        Me.cmb_deposito.Size = New System.Drawing.Size(121, 21)
        Me.cmb_deposito.TabIndex = 16
        '
        'cmb_nome_usuario
        '
        Me.cmb_nome_usuario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_nome_usuario.FormattingEnabled = True
        Me.cmb_nome_usuario.Location = New System.Drawing.Point(218, 307)
        Me.cmb_nome_usuario.Name = "cmb_nome_usuario"
        Me.cmb_nome_usuario.Size = New System.Drawing.Size(740, 21)
        Me.cmb_nome_usuario.TabIndex = 15
        '
        'txt_id_usuario
        '
        Me.txt_id_usuario.Location = New System.Drawing.Point(109, 307)
        Me.txt_id_usuario.Name = "txt_id_usuario"
        Me.txt_id_usuario.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_usuario.TabIndex = 14
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(46, 310)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(60, 13)
        Me.Label67.TabIndex = 13
        Me.Label67.Text = "Recebedor"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(780, 552)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(45, 13)
        Me.Label30.TabIndex = 12
        Me.Label30.Text = "Label30"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(780, 539)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(45, 13)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Label19"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(831, 539)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(45, 13)
        Me.Label23.TabIndex = 5
        Me.Label23.Text = "Label23"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.txt_especie_transportadora)
        Me.GroupBox2.Controls.Add(Me.txt_peso_liquido_transportadora)
        Me.GroupBox2.Controls.Add(Me.txt_peso_bruto_transportadora)
        Me.GroupBox2.Controls.Add(Me.txt_marca_transportadora)
        Me.GroupBox2.Controls.Add(Me.cmb_uf_transportadora)
        Me.GroupBox2.Controls.Add(Me.cmb_municipio_transportadora)
        Me.GroupBox2.Controls.Add(Me.txt_numero_transportadora)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.txt_insc_transportadora)
        Me.GroupBox2.Controls.Add(Me.Label44)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.txt_cnpj_transportadora)
        Me.GroupBox2.Controls.Add(Me.cmb_transportadora)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.txt_bairro_transportadora)
        Me.GroupBox2.Controls.Add(Me.txt_municipio_transportadora)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.txt_placa_veiculo_transportadora)
        Me.GroupBox2.Controls.Add(Me.txt_transportadora)
        Me.GroupBox2.Controls.Add(Me.txt_quantidade_transportadora)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.txt_endereco_tranportadora)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Location = New System.Drawing.Point(18, 18)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(940, 272)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Transporte"
        '
        'txt_especie_transportadora
        '
        Me.txt_especie_transportadora.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_especie_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_especie_transportadora.Location = New System.Drawing.Point(91, 156)
        Me.txt_especie_transportadora.Name = "txt_especie_transportadora"
        Me.txt_especie_transportadora.Size = New System.Drawing.Size(100, 20)
        Me.txt_especie_transportadora.TabIndex = 28
        '
        'txt_peso_liquido_transportadora
        '
        Me.txt_peso_liquido_transportadora.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_peso_liquido_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_peso_liquido_transportadora.Location = New System.Drawing.Point(91, 234)
        Me.txt_peso_liquido_transportadora.Name = "txt_peso_liquido_transportadora"
        Me.txt_peso_liquido_transportadora.Size = New System.Drawing.Size(100, 20)
        Me.txt_peso_liquido_transportadora.TabIndex = 31
        '
        'txt_peso_bruto_transportadora
        '
        Me.txt_peso_bruto_transportadora.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_peso_bruto_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_peso_bruto_transportadora.Location = New System.Drawing.Point(91, 208)
        Me.txt_peso_bruto_transportadora.Name = "txt_peso_bruto_transportadora"
        Me.txt_peso_bruto_transportadora.Size = New System.Drawing.Size(100, 20)
        Me.txt_peso_bruto_transportadora.TabIndex = 30
        '
        'txt_marca_transportadora
        '
        Me.txt_marca_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_marca_transportadora.Location = New System.Drawing.Point(91, 182)
        Me.txt_marca_transportadora.Name = "txt_marca_transportadora"
        Me.txt_marca_transportadora.Size = New System.Drawing.Size(100, 20)
        Me.txt_marca_transportadora.TabIndex = 29
        '
        'cmb_uf_transportadora
        '
        Me.cmb_uf_transportadora.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_uf_transportadora.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_uf_transportadora.FormattingEnabled = True
        Me.cmb_uf_transportadora.Location = New System.Drawing.Point(567, 104)
        Me.cmb_uf_transportadora.Name = "cmb_uf_transportadora"
        Me.cmb_uf_transportadora.Size = New System.Drawing.Size(73, 21)
        Me.cmb_uf_transportadora.TabIndex = 26
        '
        'cmb_municipio_transportadora
        '
        Me.cmb_municipio_transportadora.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_municipio_transportadora.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_municipio_transportadora.FormattingEnabled = True
        Me.cmb_municipio_transportadora.Location = New System.Drawing.Point(567, 78)
        Me.cmb_municipio_transportadora.Name = "cmb_municipio_transportadora"
        Me.cmb_municipio_transportadora.Size = New System.Drawing.Size(73, 21)
        Me.cmb_municipio_transportadora.TabIndex = 22
        '
        'txt_numero_transportadora
        '
        Me.txt_numero_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_numero_transportadora.Location = New System.Drawing.Point(567, 52)
        Me.txt_numero_transportadora.Name = "txt_numero_transportadora"
        Me.txt_numero_transportadora.Size = New System.Drawing.Size(73, 20)
        Me.txt_numero_transportadora.TabIndex = 19
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(17, 237)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(70, 13)
        Me.Label45.TabIndex = 37
        Me.Label45.Text = "Peso Líquido"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(25, 133)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(62, 13)
        Me.Label42.TabIndex = 34
        Me.Label42.Text = "Quantidade"
        '
        'txt_insc_transportadora
        '
        Me.txt_insc_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_insc_transportadora.Location = New System.Drawing.Point(233, 104)
        Me.txt_insc_transportadora.Name = "txt_insc_transportadora"
        Me.txt_insc_transportadora.Size = New System.Drawing.Size(100, 20)
        Me.txt_insc_transportadora.TabIndex = 24
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(29, 211)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(59, 13)
        Me.Label44.TabIndex = 36
        Me.Label44.Text = "Peso Bruto"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(342, 107)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(89, 13)
        Me.Label43.TabIndex = 35
        Me.Label43.Text = "Placa do Veículo"
        '
        'txt_cnpj_transportadora
        '
        Me.txt_cnpj_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cnpj_transportadora.Location = New System.Drawing.Point(91, 104)
        Me.txt_cnpj_transportadora.Name = "txt_cnpj_transportadora"
        Me.txt_cnpj_transportadora.Size = New System.Drawing.Size(100, 20)
        Me.txt_cnpj_transportadora.TabIndex = 23
        '
        'cmb_transportadora
        '
        Me.cmb_transportadora.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_transportadora.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_transportadora.FormattingEnabled = True
        Me.cmb_transportadora.Location = New System.Drawing.Point(170, 26)
        Me.cmb_transportadora.Name = "cmb_transportadora"
        Me.cmb_transportadora.Size = New System.Drawing.Size(470, 21)
        Me.cmb_transportadora.TabIndex = 17
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(51, 185)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(37, 13)
        Me.Label41.TabIndex = 33
        Me.Label41.Text = "Marca"
        '
        'txt_bairro_transportadora
        '
        Me.txt_bairro_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_bairro_transportadora.Location = New System.Drawing.Point(91, 78)
        Me.txt_bairro_transportadora.Name = "txt_bairro_transportadora"
        Me.txt_bairro_transportadora.Size = New System.Drawing.Size(220, 20)
        Me.txt_bairro_transportadora.TabIndex = 20
        '
        'txt_municipio_transportadora
        '
        Me.txt_municipio_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_municipio_transportadora.Location = New System.Drawing.Point(377, 78)
        Me.txt_municipio_transportadora.Name = "txt_municipio_transportadora"
        Me.txt_municipio_transportadora.Size = New System.Drawing.Size(184, 20)
        Me.txt_municipio_transportadora.TabIndex = 21
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(43, 159)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(45, 13)
        Me.Label39.TabIndex = 31
        Me.Label39.Text = "Espécie"
        '
        'txt_placa_veiculo_transportadora
        '
        Me.txt_placa_veiculo_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_placa_veiculo_transportadora.Location = New System.Drawing.Point(434, 104)
        Me.txt_placa_veiculo_transportadora.Name = "txt_placa_veiculo_transportadora"
        Me.txt_placa_veiculo_transportadora.Size = New System.Drawing.Size(92, 20)
        Me.txt_placa_veiculo_transportadora.TabIndex = 25
        '
        'txt_transportadora
        '
        Me.txt_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_transportadora.Enabled = False
        Me.txt_transportadora.Location = New System.Drawing.Point(91, 26)
        Me.txt_transportadora.Name = "txt_transportadora"
        Me.txt_transportadora.Size = New System.Drawing.Size(73, 20)
        Me.txt_transportadora.TabIndex = 27
        '
        'txt_quantidade_transportadora
        '
        Me.txt_quantidade_transportadora.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_quantidade_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_quantidade_transportadora.Location = New System.Drawing.Point(91, 130)
        Me.txt_quantidade_transportadora.Name = "txt_quantidade_transportadora"
        Me.txt_quantidade_transportadora.Size = New System.Drawing.Size(100, 20)
        Me.txt_quantidade_transportadora.TabIndex = 27
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(536, 108)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(27, 13)
        Me.Label36.TabIndex = 18
        Me.Label36.Text = "U.F."
        '
        'txt_endereco_tranportadora
        '
        Me.txt_endereco_tranportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_endereco_tranportadora.Location = New System.Drawing.Point(91, 52)
        Me.txt_endereco_tranportadora.Name = "txt_endereco_tranportadora"
        Me.txt_endereco_tranportadora.Size = New System.Drawing.Size(470, 20)
        Me.txt_endereco_tranportadora.TabIndex = 18
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(199, 107)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(30, 13)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "Insc."
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(9, 30)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(79, 13)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "Transportadora"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(20, 107)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(67, 13)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "CNPJ/CNPF"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(35, 55)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(53, 13)
        Me.Label34.TabIndex = 16
        Me.Label34.Text = "Endereço"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(319, 81)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(54, 13)
        Me.Label35.TabIndex = 17
        Me.Label35.Text = "Município"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(54, 81)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(34, 13)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "Bairro"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(730, 552)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(45, 13)
        Me.Label25.TabIndex = 7
        Me.Label25.Text = "Label25"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Controls.Add(Me.GroupBox9)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(976, 467)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Informações Diversas/Balancete"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.dbg_vencimentos)
        Me.GroupBox7.Location = New System.Drawing.Point(241, 16)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(379, 298)
        Me.GroupBox7.TabIndex = 54
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Vencimentos"
        '
        'dbg_vencimentos
        '
        Me.dbg_vencimentos.BackgroundColor = System.Drawing.Color.White
        Me.dbg_vencimentos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_vencimentos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.parcela, Me.valor, Me.vencimento})
        Me.dbg_vencimentos.Location = New System.Drawing.Point(16, 25)
        Me.dbg_vencimentos.Name = "dbg_vencimentos"
        Me.dbg_vencimentos.Size = New System.Drawing.Size(343, 251)
        Me.dbg_vencimentos.TabIndex = 0
        '
        'parcela
        '
        Me.parcela.HeaderText = "Parcela"
        Me.parcela.Name = "parcela"
        '
        'valor
        '
        Me.valor.HeaderText = "Valor"
        Me.valor.Name = "valor"
        '
        'vencimento
        '
        Me.vencimento.HeaderText = "Vencimento"
        Me.vencimento.Name = "vencimento"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.cmb_tipo_despesa)
        Me.GroupBox9.Controls.Add(Me.Label66)
        Me.GroupBox9.Controls.Add(Me.lbl_lancar_balancete)
        Me.GroupBox9.Controls.Add(Me.lbl_dc)
        Me.GroupBox9.Controls.Add(Me.cmb_descricao_conta_contabil)
        Me.GroupBox9.Controls.Add(Me.cmb_descricao_historico_conta)
        Me.GroupBox9.Controls.Add(Me.txt_id_conta_contabil)
        Me.GroupBox9.Controls.Add(Me.txt_id_historico_conta)
        Me.GroupBox9.Controls.Add(Me.Label64)
        Me.GroupBox9.Controls.Add(Me.Label65)
        Me.GroupBox9.Location = New System.Drawing.Point(11, 333)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(949, 108)
        Me.GroupBox9.TabIndex = 53
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Dados para o balancete"
        '
        'cmb_tipo_despesa
        '
        Me.cmb_tipo_despesa.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_tipo_despesa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_tipo_despesa.FormattingEnabled = True
        Me.cmb_tipo_despesa.Items.AddRange(New Object() {"DF - Despesas Fixa", "DV - Despesas Variáveis", "FR - Fornecedores"})
        Me.cmb_tipo_despesa.Location = New System.Drawing.Point(98, 74)
        Me.cmb_tipo_despesa.Name = "cmb_tipo_despesa"
        Me.cmb_tipo_despesa.Size = New System.Drawing.Size(460, 21)
        Me.cmb_tipo_despesa.TabIndex = 99
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(9, 78)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(86, 13)
        Me.Label66.TabIndex = 98
        Me.Label66.Text = "Tipo de despesa"
        '
        'lbl_lancar_balancete
        '
        Me.lbl_lancar_balancete.AutoSize = True
        Me.lbl_lancar_balancete.Location = New System.Drawing.Point(564, 48)
        Me.lbl_lancar_balancete.Name = "lbl_lancar_balancete"
        Me.lbl_lancar_balancete.Size = New System.Drawing.Size(45, 13)
        Me.lbl_lancar_balancete.TabIndex = 97
        Me.lbl_lancar_balancete.Text = "Label12"
        '
        'lbl_dc
        '
        Me.lbl_dc.AutoSize = True
        Me.lbl_dc.Location = New System.Drawing.Point(564, 25)
        Me.lbl_dc.Name = "lbl_dc"
        Me.lbl_dc.Size = New System.Drawing.Size(45, 13)
        Me.lbl_dc.TabIndex = 96
        Me.lbl_dc.Text = "Label10"
        '
        'cmb_descricao_conta_contabil
        '
        Me.cmb_descricao_conta_contabil.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_descricao_conta_contabil.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_descricao_conta_contabil.FormattingEnabled = True
        Me.cmb_descricao_conta_contabil.Location = New System.Drawing.Point(168, 47)
        Me.cmb_descricao_conta_contabil.Name = "cmb_descricao_conta_contabil"
        Me.cmb_descricao_conta_contabil.Size = New System.Drawing.Size(390, 21)
        Me.cmb_descricao_conta_contabil.TabIndex = 91
        '
        'cmb_descricao_historico_conta
        '
        Me.cmb_descricao_historico_conta.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_descricao_historico_conta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_descricao_historico_conta.FormattingEnabled = True
        Me.cmb_descricao_historico_conta.Location = New System.Drawing.Point(170, 21)
        Me.cmb_descricao_historico_conta.Name = "cmb_descricao_historico_conta"
        Me.cmb_descricao_historico_conta.Size = New System.Drawing.Size(388, 21)
        Me.cmb_descricao_historico_conta.TabIndex = 90
        '
        'txt_id_conta_contabil
        '
        Me.txt_id_conta_contabil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_conta_contabil.Enabled = False
        Me.txt_id_conta_contabil.Location = New System.Drawing.Point(98, 48)
        Me.txt_id_conta_contabil.Name = "txt_id_conta_contabil"
        Me.txt_id_conta_contabil.Size = New System.Drawing.Size(66, 20)
        Me.txt_id_conta_contabil.TabIndex = 93
        '
        'txt_id_historico_conta
        '
        Me.txt_id_historico_conta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_historico_conta.Enabled = False
        Me.txt_id_historico_conta.Location = New System.Drawing.Point(98, 22)
        Me.txt_id_historico_conta.Name = "txt_id_historico_conta"
        Me.txt_id_historico_conta.Size = New System.Drawing.Size(66, 20)
        Me.txt_id_historico_conta.TabIndex = 92
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(21, 51)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(75, 13)
        Me.Label64.TabIndex = 95
        Me.Label64.Text = "Conta contábil"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(46, 25)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(48, 13)
        Me.Label65.TabIndex = 94
        Me.Label65.Text = "Histórico"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.dt_vencimentos)
        Me.GroupBox5.Controls.Add(Me.Label55)
        Me.GroupBox5.Controls.Add(Me.Label56)
        Me.GroupBox5.Controls.Add(Me.Label57)
        Me.GroupBox5.Controls.Add(Me.Label58)
        Me.GroupBox5.Controls.Add(Me.Label59)
        Me.GroupBox5.Controls.Add(Me.Label60)
        Me.GroupBox5.Controls.Add(Me.txt_qtde_parcela)
        Me.GroupBox5.Controls.Add(Me.txt_valor_parcela)
        Me.GroupBox5.Controls.Add(Me.txt_parcela_atual)
        Me.GroupBox5.Controls.Add(Me.txt_primeira_parcela)
        Me.GroupBox5.Controls.Add(Me.txt_intervalo)
        Me.GroupBox5.Location = New System.Drawing.Point(11, 116)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(224, 198)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Condição de Pagamento"
        '
        'dt_vencimentos
        '
        Me.dt_vencimentos.Enabled = False
        Me.dt_vencimentos.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_vencimentos.Location = New System.Drawing.Point(100, 104)
        Me.dt_vencimentos.Name = "dt_vencimentos"
        Me.dt_vencimentos.Size = New System.Drawing.Size(100, 20)
        Me.dt_vencimentos.TabIndex = 60
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(13, 158)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(85, 13)
        Me.Label55.TabIndex = 60
        Me.Label55.Text = "Valor da Parcela"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(26, 133)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(70, 13)
        Me.Label56.TabIndex = 61
        Me.Label56.Text = "Parcela Atual"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(31, 106)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(68, 13)
        Me.Label57.TabIndex = 62
        Me.Label57.Text = "Vencimentos"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(50, 81)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(48, 13)
        Me.Label58.TabIndex = 63
        Me.Label58.Text = "Intervalo"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(13, 55)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(83, 13)
        Me.Label59.TabIndex = 64
        Me.Label59.Text = "Primeira Parcela"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(25, 29)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(72, 13)
        Me.Label60.TabIndex = 65
        Me.Label60.Text = "Qtde. Parcela"
        '
        'txt_qtde_parcela
        '
        Me.txt_qtde_parcela.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_qtde_parcela.Enabled = False
        Me.txt_qtde_parcela.Location = New System.Drawing.Point(100, 26)
        Me.txt_qtde_parcela.Name = "txt_qtde_parcela"
        Me.txt_qtde_parcela.Size = New System.Drawing.Size(100, 20)
        Me.txt_qtde_parcela.TabIndex = 50
        '
        'txt_valor_parcela
        '
        Me.txt_valor_parcela.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_parcela.Enabled = False
        Me.txt_valor_parcela.Location = New System.Drawing.Point(100, 156)
        Me.txt_valor_parcela.Name = "txt_valor_parcela"
        Me.txt_valor_parcela.Size = New System.Drawing.Size(100, 20)
        Me.txt_valor_parcela.TabIndex = 46
        '
        'txt_parcela_atual
        '
        Me.txt_parcela_atual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_parcela_atual.Enabled = False
        Me.txt_parcela_atual.Location = New System.Drawing.Point(100, 130)
        Me.txt_parcela_atual.Name = "txt_parcela_atual"
        Me.txt_parcela_atual.Size = New System.Drawing.Size(100, 20)
        Me.txt_parcela_atual.TabIndex = 47
        '
        'txt_primeira_parcela
        '
        Me.txt_primeira_parcela.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_primeira_parcela.Enabled = False
        Me.txt_primeira_parcela.Location = New System.Drawing.Point(100, 52)
        Me.txt_primeira_parcela.Name = "txt_primeira_parcela"
        Me.txt_primeira_parcela.Size = New System.Drawing.Size(100, 20)
        Me.txt_primeira_parcela.TabIndex = 49
        '
        'txt_intervalo
        '
        Me.txt_intervalo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_intervalo.Enabled = False
        Me.txt_intervalo.Location = New System.Drawing.Point(100, 78)
        Me.txt_intervalo.Name = "txt_intervalo"
        Me.txt_intervalo.Size = New System.Drawing.Size(100, 20)
        Me.txt_intervalo.TabIndex = 48
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label48)
        Me.GroupBox4.Controls.Add(Me.txt_aliquota_ipi)
        Me.GroupBox4.Controls.Add(Me.Label47)
        Me.GroupBox4.Controls.Add(Me.txt_aliquota_icms)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(227, 94)
        Me.GroupBox4.TabIndex = 43
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Alíquotas"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(21, 28)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(78, 13)
        Me.Label48.TabIndex = 40
        Me.Label48.Text = "Alíquota de IPI"
        '
        'txt_aliquota_ipi
        '
        Me.txt_aliquota_ipi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_aliquota_ipi.Enabled = False
        Me.txt_aliquota_ipi.Location = New System.Drawing.Point(103, 25)
        Me.txt_aliquota_ipi.Name = "txt_aliquota_ipi"
        Me.txt_aliquota_ipi.Size = New System.Drawing.Size(100, 20)
        Me.txt_aliquota_ipi.TabIndex = 41
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(9, 54)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(91, 13)
        Me.Label47.TabIndex = 42
        Me.Label47.Text = "Alíquota de ICMS"
        '
        'txt_aliquota_icms
        '
        Me.txt_aliquota_icms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_aliquota_icms.Enabled = False
        Me.txt_aliquota_icms.Location = New System.Drawing.Point(103, 51)
        Me.txt_aliquota_icms.Name = "txt_aliquota_icms"
        Me.txt_aliquota_icms.Size = New System.Drawing.Size(100, 20)
        Me.txt_aliquota_icms.TabIndex = 51
        '
        'bt_excluir
        '
        Me.bt_excluir.BackColor = System.Drawing.Color.SlateGray
        Me.bt_excluir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_excluir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_excluir.ForeColor = System.Drawing.Color.White
        Me.bt_excluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_excluir.Location = New System.Drawing.Point(82, 111)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(135, 45)
        Me.bt_excluir.TabIndex = 45
        Me.bt_excluir.Text = "Excluir [F3]"
        Me.bt_excluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_excluir.UseVisualStyleBackColor = False
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.White
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(82, 61)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(135, 45)
        Me.bt_salvar.TabIndex = 40
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_salvar.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(82, 315)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 44
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'bt_limpar
        '
        Me.bt_limpar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_limpar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_limpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.White
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(82, 212)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(135, 45)
        Me.bt_limpar.TabIndex = 43
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_limpar.UseVisualStyleBackColor = False
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = "Excluir"
        Me.DataGridViewImageColumn1.Image = CType(resources.GetObject("DataGridViewImageColumn1.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(233, 64)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(93, 13)
        Me.Label68.TabIndex = 46
        Me.Label68.Text = "Versão da nota"
        '
        'cmb_versao_nota
        '
        Me.cmb_versao_nota.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_versao_nota.FormattingEnabled = True
        Me.cmb_versao_nota.Items.AddRange(New Object() {"", "2.0", "2.1", "3.1", "3.1A"})
        Me.cmb_versao_nota.Location = New System.Drawing.Point(332, 61)
        Me.cmb_versao_nota.Name = "cmb_versao_nota"
        Me.cmb_versao_nota.Size = New System.Drawing.Size(121, 21)
        Me.cmb_versao_nota.TabIndex = 47
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(459, 64)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(97, 13)
        Me.Label71.TabIndex = 55
        Me.Label71.Text = "Tipo de entrada"
        '
        'cmb_tipo_entrada
        '
        Me.cmb_tipo_entrada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_tipo_entrada.FormattingEnabled = True
        Me.cmb_tipo_entrada.Items.AddRange(New Object() {"Normal", "Assistencia", "Complemento"})
        Me.cmb_tipo_entrada.Location = New System.Drawing.Point(562, 61)
        Me.cmb_tipo_entrada.Name = "cmb_tipo_entrada"
        Me.cmb_tipo_entrada.Size = New System.Drawing.Size(144, 21)
        Me.cmb_tipo_entrada.TabIndex = 56
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(714, 64)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(101, 13)
        Me.Label73.TabIndex = 57
        Me.Label73.Text = "Alimentar custo?"
        '
        'cmb_alimentar_custo
        '
        Me.cmb_alimentar_custo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_alimentar_custo.FormattingEnabled = True
        Me.cmb_alimentar_custo.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_alimentar_custo.Location = New System.Drawing.Point(822, 61)
        Me.cmb_alimentar_custo.Name = "cmb_alimentar_custo"
        Me.cmb_alimentar_custo.Size = New System.Drawing.Size(121, 21)
        Me.cmb_alimentar_custo.TabIndex = 58
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.SlateGray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(82, 162)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(135, 45)
        Me.Button4.TabIndex = 46
        Me.Button4.Text = "Mercadoria " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Recebida [F4]"
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button4.UseVisualStyleBackColor = False
        '
        'cmb_mercadoria_entregue
        '
        Me.cmb_mercadoria_entregue.AutoSize = True
        Me.cmb_mercadoria_entregue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_mercadoria_entregue.Location = New System.Drawing.Point(962, 65)
        Me.cmb_mercadoria_entregue.Name = "cmb_mercadoria_entregue"
        Me.cmb_mercadoria_entregue.Size = New System.Drawing.Size(128, 13)
        Me.cmb_mercadoria_entregue.TabIndex = 60
        Me.cmb_mercadoria_entregue.Text = "Mercadoria Recebida"
        '
        'cmb_mercadoria_recebida
        '
        Me.cmb_mercadoria_recebida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_mercadoria_recebida.FormattingEnabled = True
        Me.cmb_mercadoria_recebida.Items.AddRange(New Object() {"", "Nao", "Sim"})
        Me.cmb_mercadoria_recebida.Location = New System.Drawing.Point(1093, 61)
        Me.cmb_mercadoria_recebida.Name = "cmb_mercadoria_recebida"
        Me.cmb_mercadoria_recebida.Size = New System.Drawing.Size(121, 21)
        Me.cmb_mercadoria_recebida.TabIndex = 61
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.SlateGray
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(82, 263)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(135, 45)
        Me.Button6.TabIndex = 62
        Me.Button6.Text = "Excluir Item do Lançamento"
        Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button6.UseVisualStyleBackColor = False
        '
        'frm_cad_nf_entrada
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1316, 653)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.cmb_mercadoria_recebida)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.bt_excluir)
        Me.Controls.Add(Me.cmb_mercadoria_entregue)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.cmb_alimentar_custo)
        Me.Controls.Add(Me.Label73)
        Me.Controls.Add(Me.cmb_tipo_entrada)
        Me.Controls.Add(Me.cmb_versao_nota)
        Me.Controls.Add(Me.Label71)
        Me.Controls.Add(Me.Label68)
        Me.Controls.Add(Me.tab_controle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_cad_nf_entrada"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Cadastro de Entrada de NF-e"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tab_controle.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        CType(Me.dbg_nfe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.dbg_item_venda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.dbg_produtos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.dbg_vencimentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
