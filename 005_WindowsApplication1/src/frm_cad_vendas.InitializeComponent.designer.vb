Partial Class frm_cad_vendas
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cad_vendas))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmb_usuario = New System.Windows.Forms.ComboBox()
        Me.txt_usuario = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dt_data_emissao = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_id_orcamento = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmb_ccusto = New System.Windows.Forms.ComboBox()
        Me.txt_id_venda = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_id_fp = New System.Windows.Forms.TextBox()
        Me.txt_cliente = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_ccusto = New System.Windows.Forms.TextBox()
        Me.cmb_cliente = New System.Windows.Forms.ComboBox()
        Me.cmb_fp = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_atendimento = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_id_cp = New System.Windows.Forms.TextBox()
        Me.cmb_cp = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.bt_adicionar_produto = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.bt_imagem = New System.Windows.Forms.Button()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txt_id_interno = New System.Windows.Forms.TextBox()
        Me.bt_excluir_produto = New System.Windows.Forms.Button()
        Me.bt_ver_produto = New System.Windows.Forms.Button()
        Me.txt_um = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txt_descricao_produto = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txt_valor_total_produto = New System.Windows.Forms.TextBox()
        Me.txt_valor_unitario = New System.Windows.Forms.TextBox()
        Me.cmb_produto = New System.Windows.Forms.ComboBox()
        Me.txt_quantidade = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_codigo_barras = New System.Windows.Forms.TextBox()
        Me.lbl_carregando = New System.Windows.Forms.Label()
        Me.txt_id_produto = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.grp_produto = New System.Windows.Forms.GroupBox()
        Me.pct_caminho_imagem = New System.Windows.Forms.PictureBox()
        Me.txt_caminho_imagem = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txt_ccusto_produto = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txt_id_subfamilia = New System.Windows.Forms.TextBox()
        Me.txt_id_familia = New System.Windows.Forms.TextBox()
        Me.txt_peso_unitario_liquido = New System.Windows.Forms.TextBox()
        Me.txt_peso_unitario_bruto = New System.Windows.Forms.TextBox()
        Me.txt_margem_varejo = New System.Windows.Forms.TextBox()
        Me.txt_margem_atacado = New System.Windows.Forms.TextBox()
        Me.txt_valor_custo = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txt_valor_fixo = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txt_total = New System.Windows.Forms.TextBox()
        Me.txt_desconto = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txt_sub_total = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dt_data_dia = New System.Windows.Forms.DateTimePicker()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.txt_dia = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txt_primeira_parcela = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txt_intervalo_cp = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txt_quantidade_parcela = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txt_valor_final_financiado = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txt_valor_parcela = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txt_indice_financeiro = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txt_valor_financiar = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txt_valor_entrada = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.bt_promissoria = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.bt_pesquisa_produto = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.bt_desconto = New System.Windows.Forms.Button()
        Me.bt_cad_cliente = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.dt_entregar_em = New System.Windows.Forms.DateTimePicker()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.opt_entrega_futura_nao = New System.Windows.Forms.RadioButton()
        Me.opt_entrega_futura_sim = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.opt_venda = New System.Windows.Forms.RadioButton()
        Me.opt_orcamento = New System.Windows.Forms.RadioButton()
        Me.txt_observacao = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dbg_produto = New System.Windows.Forms.DataGridView()
        Me.ci = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.quantidade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_unitario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.prg_carregando = New System.Windows.Forms.ProgressBar()
        Me.grp_cliente = New System.Windows.Forms.GroupBox()
        Me.grp_desconto = New System.Windows.Forms.GroupBox()
        Me.txt_valor_desconto = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.bt_fechar_tela_desconto = New System.Windows.Forms.Button()
        Me.bt_aplicar_desconto = New System.Windows.Forms.Button()
        Me.txt_desconto_aplicar = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txt_nome_condominio = New System.Windows.Forms.TextBox()
        Me.txt_id_condominio = New System.Windows.Forms.TextBox()
        Me.lbl_condominio = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txt_limite_cliente = New System.Windows.Forms.TextBox()
        Me.txt_rg_cliente = New System.Windows.Forms.TextBox()
        Me.txt_cpf_cliente = New System.Windows.Forms.TextBox()
        Me.txt_celular_cliente = New System.Windows.Forms.TextBox()
        Me.txt_telefone_cliente = New System.Windows.Forms.TextBox()
        Me.txt_uf_cliente = New System.Windows.Forms.TextBox()
        Me.txt_cidade_cliente = New System.Windows.Forms.TextBox()
        Me.txt_bairro_cliente = New System.Windows.Forms.TextBox()
        Me.txt_endereco_cliente = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txt_endereco_entrega = New System.Windows.Forms.TextBox()
        Me.grp_parcelamento = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.dbg_parcelamento = New System.Windows.Forms.DataGridView()
        Me.parcela = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vencimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl_lancar_financeiro = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_garantia = New System.Windows.Forms.Button()
        Me.cmb_captador = New System.Windows.Forms.ComboBox()
        Me.cmb_usuario_3 = New System.Windows.Forms.ComboBox()
        Me.cmb_usuario_2 = New System.Windows.Forms.ComboBox()
        Me.txt_id_arquiteto = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.cmb_financeira = New System.Windows.Forms.ComboBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.txt_mensagem = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txt_id_venda_pesq = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.bt_revisao_projeto = New System.Windows.Forms.Button()
        Me.bt_conferencia_medida = New System.Windows.Forms.Button()
        Me.txt_segunda_via_venda = New System.Windows.Forms.Button()
        Me.bt_emitir_anexo = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txt_captador = New System.Windows.Forms.TextBox()
        Me.txt_usuario_3 = New System.Windows.Forms.TextBox()
        Me.txt_usuario_2 = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.bt_atualizar_cliente = New System.Windows.Forms.Button()
        Me.bt_pesq_atendimento = New System.Windows.Forms.Button()
        Me.bt_ver_dados_cliente = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.grp_produto.SuspendLayout()
        CType(Me.pct_caminho_imagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dbg_produto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_cliente.SuspendLayout()
        Me.grp_desconto.SuspendLayout()
        Me.grp_parcelamento.SuspendLayout()
        CType(Me.dbg_parcelamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Vendedor"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label2.Location = New System.Drawing.Point(6, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Cliente"
        '
        'cmb_usuario
        '
        Me.cmb_usuario.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.cmb_usuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_usuario.FormattingEnabled = True
        Me.cmb_usuario.Location = New System.Drawing.Point(72, 8)
        Me.cmb_usuario.Name = "cmb_usuario"
        Me.cmb_usuario.Size = New System.Drawing.Size(141, 21)
        Me.cmb_usuario.TabIndex = 0
        '
        'txt_usuario
        '
        Me.txt_usuario.Enabled = False
        Me.txt_usuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_usuario.Location = New System.Drawing.Point(219, 8)
        Me.txt_usuario.Name = "txt_usuario"
        Me.txt_usuario.Size = New System.Drawing.Size(81, 20)
        Me.txt_usuario.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Yellow
        Me.Label3.Location = New System.Drawing.Point(299, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Data"
        '
        'dt_data_emissao
        '
        Me.dt_data_emissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_emissao.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dt_data_emissao.Location = New System.Drawing.Point(339, 8)
        Me.dt_data_emissao.Name = "dt_data_emissao"
        Me.dt_data_emissao.Size = New System.Drawing.Size(95, 20)
        Me.dt_data_emissao.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Yellow
        Me.Label4.Location = New System.Drawing.Point(441, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Nº Orç."
        '
        'txt_id_orcamento
        '
        Me.txt_id_orcamento.Enabled = False
        Me.txt_id_orcamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_orcamento.Location = New System.Drawing.Point(489, 8)
        Me.txt_id_orcamento.Name = "txt_id_orcamento"
        Me.txt_id_orcamento.Size = New System.Drawing.Size(77, 20)
        Me.txt_id_orcamento.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Yellow
        Me.Label5.Location = New System.Drawing.Point(572, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Nº Venda"
        '
        'cmb_ccusto
        '
        Me.cmb_ccusto.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.cmb_ccusto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_ccusto.FormattingEnabled = True
        Me.cmb_ccusto.Location = New System.Drawing.Point(768, 8)
        Me.cmb_ccusto.Name = "cmb_ccusto"
        Me.cmb_ccusto.Size = New System.Drawing.Size(142, 21)
        Me.cmb_ccusto.TabIndex = 5
        '
        'txt_id_venda
        '
        Me.txt_id_venda.Enabled = False
        Me.txt_id_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_venda.Location = New System.Drawing.Point(631, 8)
        Me.txt_id_venda.Name = "txt_id_venda"
        Me.txt_id_venda.Size = New System.Drawing.Size(67, 20)
        Me.txt_id_venda.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label6.Location = New System.Drawing.Point(4, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Forma de pgto"
        '
        'txt_id_fp
        '
        Me.txt_id_fp.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.txt_id_fp.Enabled = False
        Me.txt_id_fp.Location = New System.Drawing.Point(98, 68)
        Me.txt_id_fp.Name = "txt_id_fp"
        Me.txt_id_fp.Size = New System.Drawing.Size(76, 20)
        Me.txt_id_fp.TabIndex = 11
        '
        'txt_cliente
        '
        Me.txt_cliente.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.txt_cliente.Enabled = False
        Me.txt_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cliente.Location = New System.Drawing.Point(98, 43)
        Me.txt_cliente.Name = "txt_cliente"
        Me.txt_cliente.Size = New System.Drawing.Size(76, 20)
        Me.txt_cliente.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Yellow
        Me.Label8.Location = New System.Drawing.Point(707, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "C. Custo"
        '
        'txt_ccusto
        '
        Me.txt_ccusto.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.txt_ccusto.Enabled = False
        Me.txt_ccusto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ccusto.Location = New System.Drawing.Point(916, 8)
        Me.txt_ccusto.Name = "txt_ccusto"
        Me.txt_ccusto.Size = New System.Drawing.Size(58, 20)
        Me.txt_ccusto.TabIndex = 6
        '
        'cmb_cliente
        '
        Me.cmb_cliente.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.cmb_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_cliente.FormattingEnabled = True
        Me.cmb_cliente.Location = New System.Drawing.Point(180, 42)
        Me.cmb_cliente.MaxDropDownItems = 20
        Me.cmb_cliente.Name = "cmb_cliente"
        Me.cmb_cliente.Size = New System.Drawing.Size(556, 21)
        Me.cmb_cliente.TabIndex = 8
        '
        'cmb_fp
        '
        Me.cmb_fp.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.cmb_fp.FormattingEnabled = True
        Me.cmb_fp.Location = New System.Drawing.Point(180, 68)
        Me.cmb_fp.Name = "cmb_fp"
        Me.cmb_fp.Size = New System.Drawing.Size(179, 21)
        Me.cmb_fp.TabIndex = 12
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label9.Location = New System.Drawing.Point(829, 43)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 13)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Atend"
        '
        'txt_atendimento
        '
        Me.txt_atendimento.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.txt_atendimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_atendimento.Location = New System.Drawing.Point(875, 45)
        Me.txt_atendimento.Name = "txt_atendimento"
        Me.txt_atendimento.Size = New System.Drawing.Size(79, 20)
        Me.txt_atendimento.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.txt_atendimento, "Informe o ID do atendimento.")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label10.Location = New System.Drawing.Point(654, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 13)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Cond. Pgto"
        '
        'txt_id_cp
        '
        Me.txt_id_cp.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.txt_id_cp.Enabled = False
        Me.txt_id_cp.Location = New System.Drawing.Point(725, 68)
        Me.txt_id_cp.Name = "txt_id_cp"
        Me.txt_id_cp.Size = New System.Drawing.Size(76, 20)
        Me.txt_id_cp.TabIndex = 14
        '
        'cmb_cp
        '
        Me.cmb_cp.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.cmb_cp.FormattingEnabled = True
        Me.cmb_cp.Location = New System.Drawing.Point(807, 68)
        Me.cmb_cp.Name = "cmb_cp"
        Me.cmb_cp.Size = New System.Drawing.Size(191, 21)
        Me.cmb_cp.TabIndex = 14
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.GroupBox1.BackColor = System.Drawing.Color.Beige
        Me.GroupBox1.Controls.Add(Me.bt_adicionar_produto)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.bt_imagem)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.txt_id_interno)
        Me.GroupBox1.Controls.Add(Me.bt_excluir_produto)
        Me.GroupBox1.Controls.Add(Me.bt_ver_produto)
        Me.GroupBox1.Controls.Add(Me.txt_um)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.txt_descricao_produto)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.txt_valor_total_produto)
        Me.GroupBox1.Controls.Add(Me.txt_valor_unitario)
        Me.GroupBox1.Controls.Add(Me.cmb_produto)
        Me.GroupBox1.Controls.Add(Me.txt_quantidade)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txt_codigo_barras)
        Me.GroupBox1.Controls.Add(Me.lbl_carregando)
        Me.GroupBox1.Controls.Add(Me.txt_id_produto)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GroupBox1.Location = New System.Drawing.Point(1, 120)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1001, 257)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        '
        'bt_adicionar_produto
        '
        Me.bt_adicionar_produto.ForeColor = System.Drawing.Color.Black
        Me.bt_adicionar_produto.Image = My.Resources.Resources.selecionar2
        Me.bt_adicionar_produto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_adicionar_produto.Location = New System.Drawing.Point(798, 60)
        Me.bt_adicionar_produto.Name = "bt_adicionar_produto"
        Me.bt_adicionar_produto.Size = New System.Drawing.Size(93, 34)
        Me.bt_adicionar_produto.TabIndex = 26
        Me.bt_adicionar_produto.Text = "Adicionar Item"
        Me.bt_adicionar_produto.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(573, 24)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(30, 20)
        Me.Button5.TabIndex = 30
        Me.Button5.Text = "..."
        Me.Button5.UseVisualStyleBackColor = True
        '
        'bt_imagem
        '
        Me.bt_imagem.Image = My.Resources.Resources.xml1
        Me.bt_imagem.Location = New System.Drawing.Point(897, 60)
        Me.bt_imagem.Name = "bt_imagem"
        Me.bt_imagem.Size = New System.Drawing.Size(95, 34)
        Me.bt_imagem.TabIndex = 29
        Me.bt_imagem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_imagem.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Beige
        Me.Label52.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label52.Location = New System.Drawing.Point(11, 8)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(45, 13)
        Me.Label52.TabIndex = 28
        Me.Label52.Text = "Id. Int."
        '
        'txt_id_interno
        '
        Me.txt_id_interno.Enabled = False
        Me.txt_id_interno.ForeColor = System.Drawing.Color.Black
        Me.txt_id_interno.Location = New System.Drawing.Point(4, 24)
        Me.txt_id_interno.Name = "txt_id_interno"
        Me.txt_id_interno.Size = New System.Drawing.Size(56, 20)
        Me.txt_id_interno.TabIndex = 17
        '
        'bt_excluir_produto
        '
        Me.bt_excluir_produto.Image = CType(resources.GetObject("bt_excluir_produto.Image"), System.Drawing.Image)
        Me.bt_excluir_produto.Location = New System.Drawing.Point(962, 22)
        Me.bt_excluir_produto.Name = "bt_excluir_produto"
        Me.bt_excluir_produto.Size = New System.Drawing.Size(32, 24)
        Me.bt_excluir_produto.TabIndex = 28
        Me.bt_excluir_produto.Text = "  "
        Me.bt_excluir_produto.UseVisualStyleBackColor = True
        '
        'bt_ver_produto
        '
        Me.bt_ver_produto.Image = My.Resources.Resources.pesquisar
        Me.bt_ver_produto.Location = New System.Drawing.Point(921, 22)
        Me.bt_ver_produto.Name = "bt_ver_produto"
        Me.bt_ver_produto.Size = New System.Drawing.Size(32, 24)
        Me.bt_ver_produto.TabIndex = 27
        Me.bt_ver_produto.UseVisualStyleBackColor = True
        '
        'txt_um
        '
        Me.txt_um.Enabled = False
        Me.txt_um.ForeColor = System.Drawing.Color.Black
        Me.txt_um.Location = New System.Drawing.Point(609, 24)
        Me.txt_um.Name = "txt_um"
        Me.txt_um.Size = New System.Drawing.Size(38, 20)
        Me.txt_um.TabIndex = 21
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label36.Location = New System.Drawing.Point(607, 8)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(26, 13)
        Me.Label36.TabIndex = 23
        Me.Label36.Text = "UM"
        '
        'txt_descricao_produto
        '
        Me.txt_descricao_produto.ForeColor = System.Drawing.Color.Black
        Me.txt_descricao_produto.Location = New System.Drawing.Point(4, 60)
        Me.txt_descricao_produto.Multiline = True
        Me.txt_descricao_produto.Name = "txt_descricao_produto"
        Me.txt_descricao_produto.Size = New System.Drawing.Size(788, 33)
        Me.txt_descricao_produto.TabIndex = 25
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label26.Location = New System.Drawing.Point(6, 43)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(64, 13)
        Me.Label26.TabIndex = 12
        Me.Label26.Text = "Descrição"
        '
        'txt_valor_total_produto
        '
        Me.txt_valor_total_produto.Enabled = False
        Me.txt_valor_total_produto.ForeColor = System.Drawing.Color.Black
        Me.txt_valor_total_produto.Location = New System.Drawing.Point(798, 24)
        Me.txt_valor_total_produto.Name = "txt_valor_total_produto"
        Me.txt_valor_total_produto.Size = New System.Drawing.Size(87, 20)
        Me.txt_valor_total_produto.TabIndex = 24
        '
        'txt_valor_unitario
        '
        Me.txt_valor_unitario.ForeColor = System.Drawing.Color.Black
        Me.txt_valor_unitario.Location = New System.Drawing.Point(705, 24)
        Me.txt_valor_unitario.Name = "txt_valor_unitario"
        Me.txt_valor_unitario.Size = New System.Drawing.Size(87, 20)
        Me.txt_valor_unitario.TabIndex = 23
        '
        'cmb_produto
        '
        Me.cmb_produto.ForeColor = System.Drawing.Color.Black
        Me.cmb_produto.FormattingEnabled = True
        Me.cmb_produto.Location = New System.Drawing.Point(218, 24)
        Me.cmb_produto.Name = "cmb_produto"
        Me.cmb_produto.Size = New System.Drawing.Size(350, 21)
        Me.cmb_produto.TabIndex = 20
        '
        'txt_quantidade
        '
        Me.txt_quantidade.ForeColor = System.Drawing.Color.Black
        Me.txt_quantidade.Location = New System.Drawing.Point(653, 24)
        Me.txt_quantidade.Name = "txt_quantidade"
        Me.txt_quantidade.Size = New System.Drawing.Size(46, 20)
        Me.txt_quantidade.TabIndex = 22
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label16.Location = New System.Drawing.Point(795, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(55, 13)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Vlr.Total"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label15.Location = New System.Drawing.Point(702, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 13)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Vlr.Unit"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label14.Location = New System.Drawing.Point(650, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(34, 13)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "Qtde"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label13.Location = New System.Drawing.Point(215, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(51, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Produto"
        '
        'txt_codigo_barras
        '
        Me.txt_codigo_barras.ForeColor = System.Drawing.Color.Black
        Me.txt_codigo_barras.Location = New System.Drawing.Point(132, 24)
        Me.txt_codigo_barras.Name = "txt_codigo_barras"
        Me.txt_codigo_barras.Size = New System.Drawing.Size(82, 20)
        Me.txt_codigo_barras.TabIndex = 19
        '
        'lbl_carregando
        '
        Me.lbl_carregando.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_carregando.ForeColor = System.Drawing.Color.Red
        Me.lbl_carregando.Location = New System.Drawing.Point(65, 124)
        Me.lbl_carregando.Name = "lbl_carregando"
        Me.lbl_carregando.Size = New System.Drawing.Size(864, 96)
        Me.lbl_carregando.TabIndex = 37
        Me.lbl_carregando.Text = "Carregando:"
        Me.lbl_carregando.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_id_produto
        '
        Me.txt_id_produto.Enabled = False
        Me.txt_id_produto.ForeColor = System.Drawing.Color.Black
        Me.txt_id_produto.Location = New System.Drawing.Point(65, 24)
        Me.txt_id_produto.Name = "txt_id_produto"
        Me.txt_id_produto.Size = New System.Drawing.Size(61, 20)
        Me.txt_id_produto.TabIndex = 18
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label12.Location = New System.Drawing.Point(143, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Barras"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label11.Location = New System.Drawing.Point(73, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Código"
        '
        'grp_produto
        '
        Me.grp_produto.Controls.Add(Me.pct_caminho_imagem)
        Me.grp_produto.Controls.Add(Me.txt_caminho_imagem)
        Me.grp_produto.Controls.Add(Me.Label53)
        Me.grp_produto.Controls.Add(Me.txt_ccusto_produto)
        Me.grp_produto.Controls.Add(Me.Label51)
        Me.grp_produto.Controls.Add(Me.Button2)
        Me.grp_produto.Controls.Add(Me.txt_id_subfamilia)
        Me.grp_produto.Controls.Add(Me.txt_id_familia)
        Me.grp_produto.Controls.Add(Me.txt_peso_unitario_liquido)
        Me.grp_produto.Controls.Add(Me.txt_peso_unitario_bruto)
        Me.grp_produto.Controls.Add(Me.txt_margem_varejo)
        Me.grp_produto.Controls.Add(Me.txt_margem_atacado)
        Me.grp_produto.Controls.Add(Me.txt_valor_custo)
        Me.grp_produto.Controls.Add(Me.Label44)
        Me.grp_produto.Controls.Add(Me.Label43)
        Me.grp_produto.Controls.Add(Me.Label42)
        Me.grp_produto.Controls.Add(Me.Label41)
        Me.grp_produto.Controls.Add(Me.Label40)
        Me.grp_produto.Controls.Add(Me.Label39)
        Me.grp_produto.Controls.Add(Me.Label38)
        Me.grp_produto.Controls.Add(Me.txt_valor_fixo)
        Me.grp_produto.Controls.Add(Me.Label37)
        Me.grp_produto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_produto.Location = New System.Drawing.Point(16, 630)
        Me.grp_produto.Name = "grp_produto"
        Me.grp_produto.Size = New System.Drawing.Size(666, 379)
        Me.grp_produto.TabIndex = 42
        Me.grp_produto.TabStop = False
        Me.grp_produto.Text = "Dados do produto"
        Me.grp_produto.Visible = False
        '
        'pct_caminho_imagem
        '
        Me.pct_caminho_imagem.Location = New System.Drawing.Point(281, 24)
        Me.pct_caminho_imagem.Name = "pct_caminho_imagem"
        Me.pct_caminho_imagem.Size = New System.Drawing.Size(372, 257)
        Me.pct_caminho_imagem.TabIndex = 24
        Me.pct_caminho_imagem.TabStop = False
        '
        'txt_caminho_imagem
        '
        Me.txt_caminho_imagem.Location = New System.Drawing.Point(172, 262)
        Me.txt_caminho_imagem.Name = "txt_caminho_imagem"
        Me.txt_caminho_imagem.Size = New System.Drawing.Size(100, 20)
        Me.txt_caminho_imagem.TabIndex = 23
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(21, 262)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(50, 13)
        Me.Label53.TabIndex = 22
        Me.Label53.Text = "Imagem"
        '
        'txt_ccusto_produto
        '
        Me.txt_ccusto_produto.Location = New System.Drawing.Point(173, 235)
        Me.txt_ccusto_produto.Name = "txt_ccusto_produto"
        Me.txt_ccusto_produto.Size = New System.Drawing.Size(100, 20)
        Me.txt_ccusto_produto.TabIndex = 21
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(22, 234)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(97, 13)
        Me.Label51.TabIndex = 20
        Me.Label51.Text = "Centro de custo"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(173, 300)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(103, 34)
        Me.Button2.TabIndex = 19
        Me.Button2.Text = "Fechar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'txt_id_subfamilia
        '
        Me.txt_id_subfamilia.Location = New System.Drawing.Point(172, 209)
        Me.txt_id_subfamilia.Name = "txt_id_subfamilia"
        Me.txt_id_subfamilia.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_subfamilia.TabIndex = 15
        '
        'txt_id_familia
        '
        Me.txt_id_familia.Location = New System.Drawing.Point(172, 182)
        Me.txt_id_familia.Name = "txt_id_familia"
        Me.txt_id_familia.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_familia.TabIndex = 14
        '
        'txt_peso_unitario_liquido
        '
        Me.txt_peso_unitario_liquido.Location = New System.Drawing.Point(172, 155)
        Me.txt_peso_unitario_liquido.Name = "txt_peso_unitario_liquido"
        Me.txt_peso_unitario_liquido.Size = New System.Drawing.Size(100, 20)
        Me.txt_peso_unitario_liquido.TabIndex = 13
        '
        'txt_peso_unitario_bruto
        '
        Me.txt_peso_unitario_bruto.Location = New System.Drawing.Point(172, 128)
        Me.txt_peso_unitario_bruto.Name = "txt_peso_unitario_bruto"
        Me.txt_peso_unitario_bruto.Size = New System.Drawing.Size(100, 20)
        Me.txt_peso_unitario_bruto.TabIndex = 12
        '
        'txt_margem_varejo
        '
        Me.txt_margem_varejo.Location = New System.Drawing.Point(172, 101)
        Me.txt_margem_varejo.Name = "txt_margem_varejo"
        Me.txt_margem_varejo.Size = New System.Drawing.Size(100, 20)
        Me.txt_margem_varejo.TabIndex = 11
        '
        'txt_margem_atacado
        '
        Me.txt_margem_atacado.Location = New System.Drawing.Point(172, 73)
        Me.txt_margem_atacado.Name = "txt_margem_atacado"
        Me.txt_margem_atacado.Size = New System.Drawing.Size(100, 20)
        Me.txt_margem_atacado.TabIndex = 10
        '
        'txt_valor_custo
        '
        Me.txt_valor_custo.Location = New System.Drawing.Point(172, 48)
        Me.txt_valor_custo.Name = "txt_valor_custo"
        Me.txt_valor_custo.Size = New System.Drawing.Size(100, 20)
        Me.txt_valor_custo.TabIndex = 9
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(22, 209)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(80, 13)
        Me.Label44.TabIndex = 8
        Me.Label44.Text = "Id Subfamilia"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(22, 182)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(61, 13)
        Me.Label43.TabIndex = 7
        Me.Label43.Text = "Id Familia"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(22, 155)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(111, 13)
        Me.Label42.TabIndex = 6
        Me.Label42.Text = "Peso Unit. Liquido"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(22, 128)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(100, 13)
        Me.Label41.TabIndex = 5
        Me.Label41.Text = "Peso Unit. Bruto"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(22, 101)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(103, 13)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "Margem varejo %"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(22, 74)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(114, 13)
        Me.Label39.TabIndex = 3
        Me.Label39.Text = "Margem atacado %"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(22, 47)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(89, 13)
        Me.Label38.TabIndex = 2
        Me.Label38.Text = "Valor de custo"
        '
        'txt_valor_fixo
        '
        Me.txt_valor_fixo.Location = New System.Drawing.Point(172, 22)
        Me.txt_valor_fixo.Name = "txt_valor_fixo"
        Me.txt_valor_fixo.Size = New System.Drawing.Size(100, 20)
        Me.txt_valor_fixo.TabIndex = 1
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(22, 19)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(60, 13)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "Valor fixo"
        '
        'txt_total
        '
        Me.txt_total.Enabled = False
        Me.txt_total.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_total.ForeColor = System.Drawing.Color.Red
        Me.txt_total.Location = New System.Drawing.Point(10, 52)
        Me.txt_total.Name = "txt_total"
        Me.txt_total.Size = New System.Drawing.Size(178, 29)
        Me.txt_total.TabIndex = 25
        '
        'txt_desconto
        '
        Me.txt_desconto.Enabled = False
        Me.txt_desconto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_desconto.Location = New System.Drawing.Point(449, 60)
        Me.txt_desconto.Name = "txt_desconto"
        Me.txt_desconto.Size = New System.Drawing.Size(90, 20)
        Me.txt_desconto.TabIndex = 24
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label18.Location = New System.Drawing.Point(373, 60)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(61, 13)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "Desconto"
        '
        'txt_sub_total
        '
        Me.txt_sub_total.Enabled = False
        Me.txt_sub_total.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_sub_total.Location = New System.Drawing.Point(449, 38)
        Me.txt_sub_total.Name = "txt_sub_total"
        Me.txt_sub_total.Size = New System.Drawing.Size(90, 20)
        Me.txt_sub_total.TabIndex = 23
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label17.Location = New System.Drawing.Point(373, 38)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(62, 13)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "Sub Total"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.GroupBox3.BackColor = System.Drawing.Color.Beige
        Me.GroupBox3.Controls.Add(Me.GroupBox2)
        Me.GroupBox3.Controls.Add(Me.dt_data_dia)
        Me.GroupBox3.Controls.Add(Me.Label50)
        Me.GroupBox3.Controls.Add(Me.txt_desconto)
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.txt_dia)
        Me.GroupBox3.Controls.Add(Me.txt_sub_total)
        Me.GroupBox3.Controls.Add(Me.Label48)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.txt_primeira_parcela)
        Me.GroupBox3.Controls.Add(Me.Label47)
        Me.GroupBox3.Controls.Add(Me.txt_intervalo_cp)
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Controls.Add(Me.txt_quantidade_parcela)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.txt_valor_final_financiado)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.txt_valor_parcela)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.txt_indice_financeiro)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.txt_valor_financiar)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.txt_valor_entrada)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.GroupBox3.Location = New System.Drawing.Point(1, 370)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(753, 112)
        Me.GroupBox3.TabIndex = 27
        Me.GroupBox3.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txt_total)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Red
        Me.GroupBox2.Location = New System.Drawing.Point(545, 14)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(194, 87)
        Me.GroupBox2.TabIndex = 42
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Total geral"
        '
        'dt_data_dia
        '
        Me.dt_data_dia.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dt_data_dia.Location = New System.Drawing.Point(449, 16)
        Me.dt_data_dia.Name = "dt_data_dia"
        Me.dt_data_dia.Size = New System.Drawing.Size(90, 20)
        Me.dt_data_dia.TabIndex = 41
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label50.Location = New System.Drawing.Point(373, 15)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(63, 13)
        Me.Label50.TabIndex = 40
        Me.Label50.Text = "Calc.após"
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.bt_pesquisar
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(376, 82)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(163, 24)
        Me.Button3.TabIndex = 39
        Me.Button3.Text = "Valores/Vencimentos"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'txt_dia
        '
        Me.txt_dia.Location = New System.Drawing.Point(266, 15)
        Me.txt_dia.Name = "txt_dia"
        Me.txt_dia.Size = New System.Drawing.Size(36, 20)
        Me.txt_dia.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.txt_dia, "Informe o dia fixo para pagamento da parcela.")
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label48.Location = New System.Drawing.Point(203, 15)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(26, 13)
        Me.Label48.TabIndex = 37
        Me.Label48.Text = "Dia"
        '
        'txt_primeira_parcela
        '
        Me.txt_primeira_parcela.Enabled = False
        Me.txt_primeira_parcela.Location = New System.Drawing.Point(266, 60)
        Me.txt_primeira_parcela.Name = "txt_primeira_parcela"
        Me.txt_primeira_parcela.Size = New System.Drawing.Size(36, 20)
        Me.txt_primeira_parcela.TabIndex = 36
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label47.Location = New System.Drawing.Point(203, 60)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(36, 13)
        Me.Label47.TabIndex = 35
        Me.Label47.Text = "1a.p."
        '
        'txt_intervalo_cp
        '
        Me.txt_intervalo_cp.Enabled = False
        Me.txt_intervalo_cp.Location = New System.Drawing.Point(142, 86)
        Me.txt_intervalo_cp.Name = "txt_intervalo_cp"
        Me.txt_intervalo_cp.Size = New System.Drawing.Size(44, 20)
        Me.txt_intervalo_cp.TabIndex = 34
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label46.Location = New System.Drawing.Point(129, 88)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(13, 13)
        Me.Label46.TabIndex = 33
        Me.Label46.Text = "/"
        '
        'txt_quantidade_parcela
        '
        Me.txt_quantidade_parcela.Enabled = False
        Me.txt_quantidade_parcela.Location = New System.Drawing.Point(86, 86)
        Me.txt_quantidade_parcela.Name = "txt_quantidade_parcela"
        Me.txt_quantidade_parcela.Size = New System.Drawing.Size(38, 20)
        Me.txt_quantidade_parcela.TabIndex = 32
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label45.Location = New System.Drawing.Point(6, 86)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(75, 13)
        Me.Label45.TabIndex = 31
        Me.Label45.Text = "Q.P./Interv."
        '
        'txt_valor_final_financiado
        '
        Me.txt_valor_final_financiado.Enabled = False
        Me.txt_valor_final_financiado.Location = New System.Drawing.Point(266, 86)
        Me.txt_valor_final_financiado.Name = "txt_valor_final_financiado"
        Me.txt_valor_final_financiado.Size = New System.Drawing.Size(78, 20)
        Me.txt_valor_final_financiado.TabIndex = 30
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label24.Location = New System.Drawing.Point(202, 86)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(36, 13)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "Total"
        '
        'txt_valor_parcela
        '
        Me.txt_valor_parcela.Location = New System.Drawing.Point(266, 38)
        Me.txt_valor_parcela.Name = "txt_valor_parcela"
        Me.txt_valor_parcela.Size = New System.Drawing.Size(78, 20)
        Me.txt_valor_parcela.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.txt_valor_parcela, "Valor da parcela do financiamento.")
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label23.Location = New System.Drawing.Point(202, 38)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(52, 13)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "Vlr.Parc"
        '
        'txt_indice_financeiro
        '
        Me.txt_indice_financeiro.Enabled = False
        Me.txt_indice_financeiro.Location = New System.Drawing.Point(87, 60)
        Me.txt_indice_financeiro.Name = "txt_indice_financeiro"
        Me.txt_indice_financeiro.Size = New System.Drawing.Size(62, 20)
        Me.txt_indice_financeiro.TabIndex = 28
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label21.Location = New System.Drawing.Point(6, 60)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(37, 13)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "Coef."
        '
        'txt_valor_financiar
        '
        Me.txt_valor_financiar.Enabled = False
        Me.txt_valor_financiar.Location = New System.Drawing.Point(86, 36)
        Me.txt_valor_financiar.Name = "txt_valor_financiar"
        Me.txt_valor_financiar.Size = New System.Drawing.Size(100, 20)
        Me.txt_valor_financiar.TabIndex = 27
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label22.Location = New System.Drawing.Point(6, 36)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(59, 13)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Financiar"
        '
        'txt_valor_entrada
        '
        Me.txt_valor_entrada.Location = New System.Drawing.Point(87, 13)
        Me.txt_valor_entrada.Name = "txt_valor_entrada"
        Me.txt_valor_entrada.Size = New System.Drawing.Size(99, 20)
        Me.txt_valor_entrada.TabIndex = 26
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label20.Location = New System.Drawing.Point(6, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(51, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Entrada"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel4.Controls.Add(Me.Button10)
        Me.Panel4.Controls.Add(Me.Button9)
        Me.Panel4.Controls.Add(Me.bt_promissoria)
        Me.Panel4.Controls.Add(Me.bt_pesquisar)
        Me.Panel4.Controls.Add(Me.bt_limpar)
        Me.Panel4.Controls.Add(Me.Button30)
        Me.Panel4.Controls.Add(Me.bt_sair)
        Me.Panel4.Controls.Add(Me.Button8)
        Me.Panel4.Controls.Add(Me.bt_pesquisa_produto)
        Me.Panel4.Controls.Add(Me.Button7)
        Me.Panel4.Controls.Add(Me.bt_desconto)
        Me.Panel4.Controls.Add(Me.bt_cad_cliente)
        Me.Panel4.Location = New System.Drawing.Point(4, 517)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1210, 68)
        Me.Panel4.TabIndex = 66
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Button10.Image = My.Resources.Resources.cheque
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button10.Location = New System.Drawing.Point(808, 15)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(98, 38)
        Me.Button10.TabIndex = 51
        Me.Button10.Text = "Emitir Carnê"
        Me.Button10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Button9.Image = My.Resources.Resources.cheque
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.Location = New System.Drawing.Point(907, 16)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(98, 38)
        Me.Button9.TabIndex = 49
        Me.Button9.Text = "Lançar Cheques VENDA"
        Me.Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button9.UseVisualStyleBackColor = True
        '
        'bt_promissoria
        '
        Me.bt_promissoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_promissoria.ForeColor = System.Drawing.Color.Blue
        Me.bt_promissoria.Image = My.Resources.Resources.cheque1
        Me.bt_promissoria.Location = New System.Drawing.Point(1007, 16)
        Me.bt_promissoria.Name = "bt_promissoria"
        Me.bt_promissoria.Size = New System.Drawing.Size(98, 37)
        Me.bt_promissoria.TabIndex = 50
        Me.bt_promissoria.Text = "Promissória"
        Me.bt_promissoria.UseVisualStyleBackColor = True
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.bt_pesquisar.Image = My.Resources.Resources.pesquisar
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(6, 14)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(100, 40)
        Me.bt_pesquisar.TabIndex = 39
        Me.bt_pesquisar.Text = "Pesq Venda [F3]"
        Me.bt_pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_pesquisar.UseVisualStyleBackColor = True
        '
        'bt_limpar
        '
        Me.bt_limpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.bt_limpar.Image = My.Resources.Resources.limpar
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(107, 14)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(98, 40)
        Me.bt_limpar.TabIndex = 40
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.bt_limpar, "Limpa todos os campos da tela de venda")
        Me.bt_limpar.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button30.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Button30.Image = My.Resources.Resources.valefuncionario
        Me.Button30.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button30.Location = New System.Drawing.Point(707, 16)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(98, 37)
        Me.Button30.TabIndex = 48
        Me.Button30.Text = "Corrigir Datas"
        Me.Button30.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button30.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.bt_sair.Image = My.Resources.Resources.sair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(1109, 15)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(101, 40)
        Me.bt_sair.TabIndex = 41
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.bt_sair, "Fecha a tela.")
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Button8.Image = My.Resources.Resources.recibo
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.Location = New System.Drawing.Point(607, 15)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(98, 38)
        Me.Button8.TabIndex = 47
        Me.Button8.Text = "Recibo"
        Me.Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button8.UseVisualStyleBackColor = True
        '
        'bt_pesquisa_produto
        '
        Me.bt_pesquisa_produto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisa_produto.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.bt_pesquisa_produto.Image = My.Resources.Resources.pesquisar
        Me.bt_pesquisa_produto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisa_produto.Location = New System.Drawing.Point(207, 14)
        Me.bt_pesquisa_produto.Name = "bt_pesquisa_produto"
        Me.bt_pesquisa_produto.Size = New System.Drawing.Size(100, 40)
        Me.bt_pesquisa_produto.TabIndex = 42
        Me.bt_pesquisa_produto.Text = "Pesq Produto [F6]"
        Me.bt_pesquisa_produto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.bt_pesquisa_produto, "Pesquisa de produto")
        Me.bt_pesquisa_produto.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Button7.Image = My.Resources.Resources.desconto
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.Location = New System.Drawing.Point(507, 15)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(98, 38)
        Me.Button7.TabIndex = 46
        Me.Button7.Text = "% Desc p Com"
        Me.Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button7.UseVisualStyleBackColor = True
        '
        'bt_desconto
        '
        Me.bt_desconto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_desconto.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.bt_desconto.Image = My.Resources.Resources.desconto1
        Me.bt_desconto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_desconto.Location = New System.Drawing.Point(407, 14)
        Me.bt_desconto.Name = "bt_desconto"
        Me.bt_desconto.Size = New System.Drawing.Size(99, 39)
        Me.bt_desconto.TabIndex = 45
        Me.bt_desconto.Text = "Desconto [F8]"
        Me.bt_desconto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.bt_desconto, "Aplica desconto sobre os itens cadastrados. Com valor de custo definidos.")
        Me.bt_desconto.UseVisualStyleBackColor = True
        '
        'bt_cad_cliente
        '
        Me.bt_cad_cliente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_cad_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_cad_cliente.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.bt_cad_cliente.Image = My.Resources.Resources.cliente
        Me.bt_cad_cliente.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_cad_cliente.Location = New System.Drawing.Point(307, 14)
        Me.bt_cad_cliente.Name = "bt_cad_cliente"
        Me.bt_cad_cliente.Size = New System.Drawing.Size(100, 40)
        Me.bt_cad_cliente.TabIndex = 44
        Me.bt_cad_cliente.Text = "Cad. Cliente [F7]"
        Me.bt_cad_cliente.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.bt_cad_cliente, "Cadastro de clientes")
        Me.bt_cad_cliente.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.SteelBlue
        Me.GroupBox6.Controls.Add(Me.Button6)
        Me.GroupBox6.Controls.Add(Me.dt_entregar_em)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.opt_entrega_futura_nao)
        Me.GroupBox6.Controls.Add(Me.opt_entrega_futura_sim)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.GroupBox6.Location = New System.Drawing.Point(1014, 43)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(204, 80)
        Me.GroupBox6.TabIndex = 14
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Entrega Futura"
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Image = My.Resources.Resources.adicionar
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button6.Location = New System.Drawing.Point(106, 11)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(91, 66)
        Me.Button6.TabIndex = 37
        Me.Button6.Text = "Adicionar dias"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Button6, "Calcula a data da entrega a partir do dia de hoje. Só configurar quantos dias são necessários em: PARÂMETROS --> EMPRESA --> DADOS PARA VENDA --> INFORMAR DIAS --> E SE SÃO DIAS ÚTEIS OU CORRIDOS.")
        Me.Button6.UseVisualStyleBackColor = False
        '
        'dt_entregar_em
        '
        Me.dt_entregar_em.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dt_entregar_em.Location = New System.Drawing.Point(9, 54)
        Me.dt_entregar_em.Name = "dt_entregar_em"
        Me.dt_entregar_em.Size = New System.Drawing.Size(96, 20)
        Me.dt_entregar_em.TabIndex = 36
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(27, 35)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(62, 13)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "Quando ?"
        '
        'opt_entrega_futura_nao
        '
        Me.opt_entrega_futura_nao.AutoSize = True
        Me.opt_entrega_futura_nao.ForeColor = System.Drawing.Color.White
        Me.opt_entrega_futura_nao.Location = New System.Drawing.Point(57, 16)
        Me.opt_entrega_futura_nao.Name = "opt_entrega_futura_nao"
        Me.opt_entrega_futura_nao.Size = New System.Drawing.Size(48, 17)
        Me.opt_entrega_futura_nao.TabIndex = 35
        Me.opt_entrega_futura_nao.TabStop = True
        Me.opt_entrega_futura_nao.Text = "Não"
        Me.opt_entrega_futura_nao.UseVisualStyleBackColor = True
        '
        'opt_entrega_futura_sim
        '
        Me.opt_entrega_futura_sim.AutoSize = True
        Me.opt_entrega_futura_sim.ForeColor = System.Drawing.Color.White
        Me.opt_entrega_futura_sim.Location = New System.Drawing.Point(9, 16)
        Me.opt_entrega_futura_sim.Name = "opt_entrega_futura_sim"
        Me.opt_entrega_futura_sim.Size = New System.Drawing.Size(45, 17)
        Me.opt_entrega_futura_sim.TabIndex = 34
        Me.opt_entrega_futura_sim.TabStop = True
        Me.opt_entrega_futura_sim.Text = "Sim"
        Me.opt_entrega_futura_sim.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.SteelBlue
        Me.GroupBox4.Controls.Add(Me.opt_venda)
        Me.GroupBox4.Controls.Add(Me.opt_orcamento)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.GroupBox4.Location = New System.Drawing.Point(1014, 123)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(204, 71)
        Me.GroupBox4.TabIndex = 30
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Salvar como"
        '
        'opt_venda
        '
        Me.opt_venda.AutoSize = True
        Me.opt_venda.ForeColor = System.Drawing.Color.White
        Me.opt_venda.Location = New System.Drawing.Point(31, 42)
        Me.opt_venda.Name = "opt_venda"
        Me.opt_venda.Size = New System.Drawing.Size(94, 17)
        Me.opt_venda.TabIndex = 33
        Me.opt_venda.TabStop = True
        Me.opt_venda.Text = "Venda [F11]"
        Me.opt_venda.UseVisualStyleBackColor = True
        '
        'opt_orcamento
        '
        Me.opt_orcamento.AutoSize = True
        Me.opt_orcamento.ForeColor = System.Drawing.Color.White
        Me.opt_orcamento.Location = New System.Drawing.Point(31, 19)
        Me.opt_orcamento.Name = "opt_orcamento"
        Me.opt_orcamento.Size = New System.Drawing.Size(119, 17)
        Me.opt_orcamento.TabIndex = 32
        Me.opt_orcamento.TabStop = True
        Me.opt_orcamento.Text = "Orçamento [F10]"
        Me.opt_orcamento.UseVisualStyleBackColor = True
        '
        'txt_observacao
        '
        Me.txt_observacao.Location = New System.Drawing.Point(90, 485)
        Me.txt_observacao.MaxLength = 200
        Me.txt_observacao.Multiline = True
        Me.txt_observacao.Name = "txt_observacao"
        Me.txt_observacao.Size = New System.Drawing.Size(912, 22)
        Me.txt_observacao.TabIndex = 31
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label25.Location = New System.Drawing.Point(2, 485)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(75, 13)
        Me.Label25.TabIndex = 28
        Me.Label25.Text = "Observação"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Navy
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cmb_usuario)
        Me.Panel1.Controls.Add(Me.txt_id_venda)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.cmb_ccusto)
        Me.Panel1.Controls.Add(Me.txt_id_orcamento)
        Me.Panel1.Controls.Add(Me.txt_ccusto)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txt_usuario)
        Me.Panel1.Controls.Add(Me.dt_data_emissao)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(1, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1007, 38)
        Me.Panel1.TabIndex = 0
        '
        'dbg_produto
        '
        Me.dbg_produto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_produto.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ci, Me.id_produto, Me.quantidade, Me.descricao, Me.valor_unitario, Me.valor_total})
        Me.dbg_produto.Location = New System.Drawing.Point(12, 220)
        Me.dbg_produto.Name = "dbg_produto"
        Me.dbg_produto.Size = New System.Drawing.Size(986, 139)
        Me.dbg_produto.TabIndex = 34
        '
        'ci
        '
        Me.ci.HeaderText = "Cod.Int."
        Me.ci.Name = "ci"
        '
        'id_produto
        '
        Me.id_produto.HeaderText = "ID Produto"
        Me.id_produto.Name = "id_produto"
        '
        'quantidade
        '
        Me.quantidade.HeaderText = "Quantidade"
        Me.quantidade.Name = "quantidade"
        '
        'descricao
        '
        Me.descricao.HeaderText = "Descricao"
        Me.descricao.Name = "descricao"
        '
        'valor_unitario
        '
        Me.valor_unitario.HeaderText = "Vlr.Unitário"
        Me.valor_unitario.Name = "valor_unitario"
        '
        'valor_total
        '
        Me.valor_total.HeaderText = "Vlr.Total"
        Me.valor_total.Name = "valor_total"
        '
        'prg_carregando
        '
        Me.prg_carregando.Location = New System.Drawing.Point(77, 306)
        Me.prg_carregando.Name = "prg_carregando"
        Me.prg_carregando.Size = New System.Drawing.Size(841, 38)
        Me.prg_carregando.TabIndex = 38
        '
        'grp_cliente
        '
        Me.grp_cliente.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.grp_cliente.Controls.Add(Me.grp_desconto)
        Me.grp_cliente.Controls.Add(Me.txt_nome_condominio)
        Me.grp_cliente.Controls.Add(Me.txt_id_condominio)
        Me.grp_cliente.Controls.Add(Me.lbl_condominio)
        Me.grp_cliente.Controls.Add(Me.Label68)
        Me.grp_cliente.Controls.Add(Me.Label65)
        Me.grp_cliente.Controls.Add(Me.Button1)
        Me.grp_cliente.Controls.Add(Me.Label64)
        Me.grp_cliente.Controls.Add(Me.Label63)
        Me.grp_cliente.Controls.Add(Me.Label62)
        Me.grp_cliente.Controls.Add(Me.Label61)
        Me.grp_cliente.Controls.Add(Me.Label60)
        Me.grp_cliente.Controls.Add(Me.Label59)
        Me.grp_cliente.Controls.Add(Me.txt_limite_cliente)
        Me.grp_cliente.Controls.Add(Me.txt_rg_cliente)
        Me.grp_cliente.Controls.Add(Me.txt_cpf_cliente)
        Me.grp_cliente.Controls.Add(Me.txt_celular_cliente)
        Me.grp_cliente.Controls.Add(Me.txt_telefone_cliente)
        Me.grp_cliente.Controls.Add(Me.txt_uf_cliente)
        Me.grp_cliente.Controls.Add(Me.txt_cidade_cliente)
        Me.grp_cliente.Controls.Add(Me.txt_bairro_cliente)
        Me.grp_cliente.Controls.Add(Me.txt_endereco_cliente)
        Me.grp_cliente.Controls.Add(Me.Label35)
        Me.grp_cliente.Controls.Add(Me.Label34)
        Me.grp_cliente.Controls.Add(Me.Label33)
        Me.grp_cliente.Controls.Add(Me.Label32)
        Me.grp_cliente.Controls.Add(Me.Label31)
        Me.grp_cliente.Controls.Add(Me.Label30)
        Me.grp_cliente.Controls.Add(Me.Label29)
        Me.grp_cliente.Controls.Add(Me.Label28)
        Me.grp_cliente.Controls.Add(Me.Label7)
        Me.grp_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_cliente.Location = New System.Drawing.Point(345, 91)
        Me.grp_cliente.Name = "grp_cliente"
        Me.grp_cliente.Size = New System.Drawing.Size(554, 339)
        Me.grp_cliente.TabIndex = 40
        Me.grp_cliente.TabStop = False
        Me.grp_cliente.Text = "Dados do cliente"
        Me.grp_cliente.Visible = False
        '
        'grp_desconto
        '
        Me.grp_desconto.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        Me.grp_desconto.Controls.Add(Me.txt_valor_desconto)
        Me.grp_desconto.Controls.Add(Me.Label55)
        Me.grp_desconto.Controls.Add(Me.bt_fechar_tela_desconto)
        Me.grp_desconto.Controls.Add(Me.bt_aplicar_desconto)
        Me.grp_desconto.Controls.Add(Me.txt_desconto_aplicar)
        Me.grp_desconto.Controls.Add(Me.Label54)
        Me.grp_desconto.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_desconto.Location = New System.Drawing.Point(168, 82)
        Me.grp_desconto.Name = "grp_desconto"
        Me.grp_desconto.Size = New System.Drawing.Size(376, 221)
        Me.grp_desconto.TabIndex = 44
        Me.grp_desconto.TabStop = False
        Me.grp_desconto.Text = "Desconto a Aplicar"
        Me.grp_desconto.Visible = False
        '
        'txt_valor_desconto
        '
        Me.txt_valor_desconto.Location = New System.Drawing.Point(120, 107)
        Me.txt_valor_desconto.Name = "txt_valor_desconto"
        Me.txt_valor_desconto.Size = New System.Drawing.Size(179, 29)
        Me.txt_valor_desconto.TabIndex = 2
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(64, 103)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(33, 24)
        Me.Label55.TabIndex = 40
        Me.Label55.Text = "R$"
        '
        'bt_fechar_tela_desconto
        '
        Me.bt_fechar_tela_desconto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_fechar_tela_desconto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_fechar_tela_desconto.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.bt_fechar_tela_desconto.Image = My.Resources.Resources.sair
        Me.bt_fechar_tela_desconto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_fechar_tela_desconto.Location = New System.Drawing.Point(184, 159)
        Me.bt_fechar_tela_desconto.Name = "bt_fechar_tela_desconto"
        Me.bt_fechar_tela_desconto.Size = New System.Drawing.Size(119, 46)
        Me.bt_fechar_tela_desconto.TabIndex = 4
        Me.bt_fechar_tela_desconto.Text = "Fechar Tela."
        Me.bt_fechar_tela_desconto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_fechar_tela_desconto.UseVisualStyleBackColor = True
        '
        'bt_aplicar_desconto
        '
        Me.bt_aplicar_desconto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_aplicar_desconto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_aplicar_desconto.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.bt_aplicar_desconto.Image = My.Resources.Resources.desconto
        Me.bt_aplicar_desconto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_aplicar_desconto.Location = New System.Drawing.Point(61, 159)
        Me.bt_aplicar_desconto.Name = "bt_aplicar_desconto"
        Me.bt_aplicar_desconto.Size = New System.Drawing.Size(117, 46)
        Me.bt_aplicar_desconto.TabIndex = 3
        Me.bt_aplicar_desconto.Text = "Aplicar Desc."
        Me.bt_aplicar_desconto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_aplicar_desconto.UseVisualStyleBackColor = True
        '
        'txt_desconto_aplicar
        '
        Me.txt_desconto_aplicar.Location = New System.Drawing.Point(121, 63)
        Me.txt_desconto_aplicar.Name = "txt_desconto_aplicar"
        Me.txt_desconto_aplicar.Size = New System.Drawing.Size(180, 29)
        Me.txt_desconto_aplicar.TabIndex = 1
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(64, 63)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(25, 24)
        Me.Label54.TabIndex = 0
        Me.Label54.Text = "%"
        '
        'txt_nome_condominio
        '
        Me.txt_nome_condominio.Location = New System.Drawing.Point(171, 262)
        Me.txt_nome_condominio.Name = "txt_nome_condominio"
        Me.txt_nome_condominio.Size = New System.Drawing.Size(367, 20)
        Me.txt_nome_condominio.TabIndex = 57
        '
        'txt_id_condominio
        '
        Me.txt_id_condominio.Location = New System.Drawing.Point(106, 262)
        Me.txt_id_condominio.Name = "txt_id_condominio"
        Me.txt_id_condominio.Size = New System.Drawing.Size(59, 20)
        Me.txt_id_condominio.TabIndex = 56
        '
        'lbl_condominio
        '
        Me.lbl_condominio.AutoSize = True
        Me.lbl_condominio.Location = New System.Drawing.Point(107, 262)
        Me.lbl_condominio.Name = "lbl_condominio"
        Me.lbl_condominio.Size = New System.Drawing.Size(0, 13)
        Me.lbl_condominio.TabIndex = 55
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(29, 262)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(72, 13)
        Me.Label68.TabIndex = 54
        Me.Label68.Text = "Condominio"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Red
        Me.Label65.Location = New System.Drawing.Point(267, 208)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(14, 16)
        Me.Label65.TabIndex = 53
        Me.Label65.Text = "*"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.Button1.Location = New System.Drawing.Point(25, 289)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 34)
        Me.Button1.TabIndex = 18
        Me.Button1.Text = "Fechar"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Red
        Me.Label64.Location = New System.Drawing.Point(267, 180)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(14, 16)
        Me.Label64.TabIndex = 52
        Me.Label64.Text = "*"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Red
        Me.Label63.Location = New System.Drawing.Point(267, 127)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(14, 16)
        Me.Label63.TabIndex = 51
        Me.Label63.Text = "*"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Red
        Me.Label62.Location = New System.Drawing.Point(161, 100)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(14, 16)
        Me.Label62.TabIndex = 50
        Me.Label62.Text = "*"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Red
        Me.Label61.Location = New System.Drawing.Point(470, 73)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(14, 16)
        Me.Label61.TabIndex = 49
        Me.Label61.Text = "*"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Red
        Me.Label60.Location = New System.Drawing.Point(470, 45)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(14, 16)
        Me.Label60.TabIndex = 48
        Me.Label60.Text = "*"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Red
        Me.Label59.Location = New System.Drawing.Point(527, 20)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(14, 16)
        Me.Label59.TabIndex = 47
        Me.Label59.Text = "*"
        '
        'txt_limite_cliente
        '
        Me.txt_limite_cliente.Location = New System.Drawing.Point(106, 233)
        Me.txt_limite_cliente.Name = "txt_limite_cliente"
        Me.txt_limite_cliente.Size = New System.Drawing.Size(108, 20)
        Me.txt_limite_cliente.TabIndex = 17
        '
        'txt_rg_cliente
        '
        Me.txt_rg_cliente.Location = New System.Drawing.Point(106, 207)
        Me.txt_rg_cliente.Name = "txt_rg_cliente"
        Me.txt_rg_cliente.Size = New System.Drawing.Size(158, 20)
        Me.txt_rg_cliente.TabIndex = 16
        '
        'txt_cpf_cliente
        '
        Me.txt_cpf_cliente.Location = New System.Drawing.Point(106, 180)
        Me.txt_cpf_cliente.Name = "txt_cpf_cliente"
        Me.txt_cpf_cliente.Size = New System.Drawing.Size(158, 20)
        Me.txt_cpf_cliente.TabIndex = 15
        '
        'txt_celular_cliente
        '
        Me.txt_celular_cliente.Location = New System.Drawing.Point(106, 153)
        Me.txt_celular_cliente.Name = "txt_celular_cliente"
        Me.txt_celular_cliente.Size = New System.Drawing.Size(158, 20)
        Me.txt_celular_cliente.TabIndex = 14
        '
        'txt_telefone_cliente
        '
        Me.txt_telefone_cliente.Location = New System.Drawing.Point(106, 126)
        Me.txt_telefone_cliente.Name = "txt_telefone_cliente"
        Me.txt_telefone_cliente.Size = New System.Drawing.Size(158, 20)
        Me.txt_telefone_cliente.TabIndex = 13
        '
        'txt_uf_cliente
        '
        Me.txt_uf_cliente.Location = New System.Drawing.Point(106, 99)
        Me.txt_uf_cliente.Name = "txt_uf_cliente"
        Me.txt_uf_cliente.Size = New System.Drawing.Size(49, 20)
        Me.txt_uf_cliente.TabIndex = 12
        '
        'txt_cidade_cliente
        '
        Me.txt_cidade_cliente.Location = New System.Drawing.Point(106, 72)
        Me.txt_cidade_cliente.Name = "txt_cidade_cliente"
        Me.txt_cidade_cliente.Size = New System.Drawing.Size(358, 20)
        Me.txt_cidade_cliente.TabIndex = 11
        '
        'txt_bairro_cliente
        '
        Me.txt_bairro_cliente.Location = New System.Drawing.Point(106, 45)
        Me.txt_bairro_cliente.Name = "txt_bairro_cliente"
        Me.txt_bairro_cliente.Size = New System.Drawing.Size(358, 20)
        Me.txt_bairro_cliente.TabIndex = 10
        '
        'txt_endereco_cliente
        '
        Me.txt_endereco_cliente.Location = New System.Drawing.Point(106, 18)
        Me.txt_endereco_cliente.Name = "txt_endereco_cliente"
        Me.txt_endereco_cliente.Size = New System.Drawing.Size(438, 20)
        Me.txt_endereco_cliente.TabIndex = 9
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(27, 234)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(40, 13)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "Limite"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(29, 207)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(33, 13)
        Me.Label34.TabIndex = 7
        Me.Label34.Text = "R.G."
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(29, 180)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(42, 13)
        Me.Label33.TabIndex = 6
        Me.Label33.Text = "C.P.F."
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(29, 153)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(46, 13)
        Me.Label32.TabIndex = 5
        Me.Label32.Text = "Celular"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(29, 126)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(57, 13)
        Me.Label31.TabIndex = 4
        Me.Label31.Text = "Telefone"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(29, 99)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(31, 13)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "U.F."
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(29, 72)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(46, 13)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "Cidade"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(29, 45)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(40, 13)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "Bairro"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(29, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Endereço"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label49.Location = New System.Drawing.Point(4, 94)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(77, 13)
        Me.Label49.TabIndex = 40
        Me.Label49.Text = "End.Entrega"
        '
        'txt_endereco_entrega
        '
        Me.txt_endereco_entrega.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.txt_endereco_entrega.Location = New System.Drawing.Point(98, 94)
        Me.txt_endereco_entrega.Name = "txt_endereco_entrega"
        Me.txt_endereco_entrega.Size = New System.Drawing.Size(638, 20)
        Me.txt_endereco_entrega.TabIndex = 15
        '
        'grp_parcelamento
        '
        Me.grp_parcelamento.Controls.Add(Me.Button4)
        Me.grp_parcelamento.Controls.Add(Me.dbg_parcelamento)
        Me.grp_parcelamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_parcelamento.Location = New System.Drawing.Point(1225, 502)
        Me.grp_parcelamento.Name = "grp_parcelamento"
        Me.grp_parcelamento.Size = New System.Drawing.Size(373, 357)
        Me.grp_parcelamento.TabIndex = 42
        Me.grp_parcelamento.TabStop = False
        Me.grp_parcelamento.Text = "Vencimentos"
        Me.grp_parcelamento.Visible = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(252, 317)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(110, 34)
        Me.Button4.TabIndex = 19
        Me.Button4.Text = "Fechar"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'dbg_parcelamento
        '
        Me.dbg_parcelamento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_parcelamento.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.parcela, Me.valor, Me.vencimento})
        Me.dbg_parcelamento.Location = New System.Drawing.Point(13, 17)
        Me.dbg_parcelamento.Name = "dbg_parcelamento"
        Me.dbg_parcelamento.Size = New System.Drawing.Size(343, 293)
        Me.dbg_parcelamento.TabIndex = 0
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
        'lbl_lancar_financeiro
        '
        Me.lbl_lancar_financeiro.AutoSize = True
        Me.lbl_lancar_financeiro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_lancar_financeiro.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.lbl_lancar_financeiro.Location = New System.Drawing.Point(361, 71)
        Me.lbl_lancar_financeiro.Name = "lbl_lancar_financeiro"
        Me.lbl_lancar_financeiro.Size = New System.Drawing.Size(27, 13)
        Me.lbl_lancar_financeiro.TabIndex = 45
        Me.lbl_lancar_financeiro.Text = "Sim"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Red
        Me.Label56.Location = New System.Drawing.Point(742, 42)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(14, 16)
        Me.Label56.TabIndex = 46
        Me.Label56.Text = "*"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Red
        Me.Label57.Location = New System.Drawing.Point(994, 70)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(14, 16)
        Me.Label57.TabIndex = 47
        Me.Label57.Text = "*"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Red
        Me.Label58.Location = New System.Drawing.Point(742, 95)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(14, 16)
        Me.Label58.TabIndex = 48
        Me.Label58.Text = "*"
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.Black
        Me.bt_salvar.Image = My.Resources.Resources.adicionar
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(6, 14)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(192, 40)
        Me.bt_salvar.TabIndex = 37
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.bt_salvar, "Clique aqui para salvar o orçamento ou pedido de venda." & vbCrLf)
        Me.bt_salvar.UseVisualStyleBackColor = False
        '
        'bt_garantia
        '
        Me.bt_garantia.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.bt_garantia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_garantia.ForeColor = System.Drawing.Color.Black
        Me.bt_garantia.Image = My.Resources.Resources.ler2
        Me.bt_garantia.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_garantia.Location = New System.Drawing.Point(7, 141)
        Me.bt_garantia.Name = "bt_garantia"
        Me.bt_garantia.Size = New System.Drawing.Size(190, 40)
        Me.bt_garantia.TabIndex = 47
        Me.bt_garantia.Text = "Cert. de garantia"
        Me.bt_garantia.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.bt_garantia, "Cert.Garantia")
        Me.bt_garantia.UseVisualStyleBackColor = False
        '
        'cmb_captador
        '
        Me.cmb_captador.FormattingEnabled = True
        Me.cmb_captador.Location = New System.Drawing.Point(12, 83)
        Me.cmb_captador.Name = "cmb_captador"
        Me.cmb_captador.Size = New System.Drawing.Size(163, 21)
        Me.cmb_captador.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.cmb_captador, "Captador da obra")
        '
        'cmb_usuario_3
        '
        Me.cmb_usuario_3.FormattingEnabled = True
        Me.cmb_usuario_3.Location = New System.Drawing.Point(12, 54)
        Me.cmb_usuario_3.Name = "cmb_usuario_3"
        Me.cmb_usuario_3.Size = New System.Drawing.Size(163, 21)
        Me.cmb_usuario_3.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.cmb_usuario_3, "Venda de convencional com ajuda")
        '
        'cmb_usuario_2
        '
        Me.cmb_usuario_2.FormattingEnabled = True
        Me.cmb_usuario_2.Location = New System.Drawing.Point(12, 26)
        Me.cmb_usuario_2.Name = "cmb_usuario_2"
        Me.cmb_usuario_2.Size = New System.Drawing.Size(163, 21)
        Me.cmb_usuario_2.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.cmb_usuario_2, "Comissão compartilhada com outro projetista")
        '
        'txt_id_arquiteto
        '
        Me.txt_id_arquiteto.Enabled = False
        Me.txt_id_arquiteto.Location = New System.Drawing.Point(900, 95)
        Me.txt_id_arquiteto.Name = "txt_id_arquiteto"
        Me.txt_id_arquiteto.Size = New System.Drawing.Size(98, 20)
        Me.txt_id_arquiteto.TabIndex = 55
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label66.Location = New System.Drawing.Point(804, 98)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(90, 13)
        Me.Label66.TabIndex = 56
        Me.Label66.Text = "Id de arquiteto"
        '
        'cmb_financeira
        '
        Me.cmb_financeira.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.cmb_financeira.FormattingEnabled = True
        Me.cmb_financeira.Location = New System.Drawing.Point(457, 68)
        Me.cmb_financeira.Name = "cmb_financeira"
        Me.cmb_financeira.Size = New System.Drawing.Size(191, 21)
        Me.cmb_financeira.TabIndex = 13
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label67.Location = New System.Drawing.Point(393, 71)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(66, 13)
        Me.Label67.TabIndex = 58
        Me.Label67.Text = "Financeira"
        '
        'txt_mensagem
        '
        Me.txt_mensagem.BackColor = System.Drawing.Color.Navy
        Me.txt_mensagem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_mensagem.ForeColor = System.Drawing.Color.Yellow
        Me.txt_mensagem.Location = New System.Drawing.Point(1006, 1)
        Me.txt_mensagem.Multiline = True
        Me.txt_mensagem.Name = "txt_mensagem"
        Me.txt_mensagem.Size = New System.Drawing.Size(219, 38)
        Me.txt_mensagem.TabIndex = 60
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(3, 10)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(60, 13)
        Me.Label19.TabIndex = 61
        Me.Label19.Text = "ID Venda"
        '
        'txt_id_venda_pesq
        '
        Me.txt_id_venda_pesq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_venda_pesq.ForeColor = System.Drawing.Color.Red
        Me.txt_id_venda_pesq.Location = New System.Drawing.Point(88, 7)
        Me.txt_id_venda_pesq.Name = "txt_id_venda_pesq"
        Me.txt_id_venda_pesq.Size = New System.Drawing.Size(108, 20)
        Me.txt_id_venda_pesq.TabIndex = 62
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.txt_id_venda_pesq)
        Me.Panel2.Location = New System.Drawing.Point(1017, 194)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(201, 37)
        Me.Panel2.TabIndex = 63
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.SteelBlue
        Me.GroupBox7.Controls.Add(Me.bt_revisao_projeto)
        Me.GroupBox7.Controls.Add(Me.bt_conferencia_medida)
        Me.GroupBox7.Controls.Add(Me.bt_salvar)
        Me.GroupBox7.Controls.Add(Me.txt_segunda_via_venda)
        Me.GroupBox7.Controls.Add(Me.bt_garantia)
        Me.GroupBox7.Controls.Add(Me.bt_emitir_anexo)
        Me.GroupBox7.Location = New System.Drawing.Point(1015, 227)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(203, 280)
        Me.GroupBox7.TabIndex = 64
        Me.GroupBox7.TabStop = False
        '
        'bt_revisao_projeto
        '
        Me.bt_revisao_projeto.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.bt_revisao_projeto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_revisao_projeto.Image = My.Resources.Resources.atualizar
        Me.bt_revisao_projeto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_revisao_projeto.Location = New System.Drawing.Point(11, 229)
        Me.bt_revisao_projeto.Name = "bt_revisao_projeto"
        Me.bt_revisao_projeto.Size = New System.Drawing.Size(186, 42)
        Me.bt_revisao_projeto.TabIndex = 50
        Me.bt_revisao_projeto.Text = "Revisão do projeto"
        Me.bt_revisao_projeto.UseVisualStyleBackColor = False
        '
        'bt_conferencia_medida
        '
        Me.bt_conferencia_medida.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.bt_conferencia_medida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_conferencia_medida.Image = My.Resources.Resources.trena1
        Me.bt_conferencia_medida.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_conferencia_medida.Location = New System.Drawing.Point(8, 186)
        Me.bt_conferencia_medida.Name = "bt_conferencia_medida"
        Me.bt_conferencia_medida.Size = New System.Drawing.Size(189, 39)
        Me.bt_conferencia_medida.TabIndex = 49
        Me.bt_conferencia_medida.Text = "Conferência de medida"
        Me.bt_conferencia_medida.UseVisualStyleBackColor = False
        '
        'txt_segunda_via_venda
        '
        Me.txt_segunda_via_venda.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.txt_segunda_via_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_segunda_via_venda.ForeColor = System.Drawing.Color.Black
        Me.txt_segunda_via_venda.Image = CType(resources.GetObject("txt_segunda_via_venda.Image"), System.Drawing.Image)
        Me.txt_segunda_via_venda.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txt_segunda_via_venda.Location = New System.Drawing.Point(7, 55)
        Me.txt_segunda_via_venda.Name = "txt_segunda_via_venda"
        Me.txt_segunda_via_venda.Size = New System.Drawing.Size(190, 40)
        Me.txt_segunda_via_venda.TabIndex = 48
        Me.txt_segunda_via_venda.Text = "2a. via venda"
        Me.txt_segunda_via_venda.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.txt_segunda_via_venda.UseVisualStyleBackColor = False
        '
        'bt_emitir_anexo
        '
        Me.bt_emitir_anexo.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.bt_emitir_anexo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_emitir_anexo.ForeColor = System.Drawing.Color.Black
        Me.bt_emitir_anexo.Image = My.Resources.Resources.contrato
        Me.bt_emitir_anexo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_emitir_anexo.Location = New System.Drawing.Point(7, 98)
        Me.bt_emitir_anexo.Name = "bt_emitir_anexo"
        Me.bt_emitir_anexo.Size = New System.Drawing.Size(190, 40)
        Me.bt_emitir_anexo.TabIndex = 46
        Me.bt_emitir_anexo.Text = "Contrato"
        Me.bt_emitir_anexo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_emitir_anexo.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.Panel3.Controls.Add(Me.txt_captador)
        Me.Panel3.Controls.Add(Me.txt_usuario_3)
        Me.Panel3.Controls.Add(Me.txt_usuario_2)
        Me.Panel3.Controls.Add(Me.cmb_captador)
        Me.Panel3.Controls.Add(Me.cmb_usuario_3)
        Me.Panel3.Controls.Add(Me.cmb_usuario_2)
        Me.Panel3.Controls.Add(Me.Label69)
        Me.Panel3.Location = New System.Drawing.Point(755, 365)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(243, 114)
        Me.Panel3.TabIndex = 65
        '
        'txt_captador
        '
        Me.txt_captador.Location = New System.Drawing.Point(179, 85)
        Me.txt_captador.Name = "txt_captador"
        Me.txt_captador.Size = New System.Drawing.Size(59, 20)
        Me.txt_captador.TabIndex = 6
        '
        'txt_usuario_3
        '
        Me.txt_usuario_3.Location = New System.Drawing.Point(181, 56)
        Me.txt_usuario_3.Name = "txt_usuario_3"
        Me.txt_usuario_3.Size = New System.Drawing.Size(58, 20)
        Me.txt_usuario_3.TabIndex = 5
        '
        'txt_usuario_2
        '
        Me.txt_usuario_2.Location = New System.Drawing.Point(180, 28)
        Me.txt_usuario_2.Name = "txt_usuario_2"
        Me.txt_usuario_2.Size = New System.Drawing.Size(59, 20)
        Me.txt_usuario_2.TabIndex = 4
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Blue
        Me.Label69.Location = New System.Drawing.Point(9, 8)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(135, 13)
        Me.Label69.TabIndex = 0
        Me.Label69.Text = "Vendedores adicionais"
        '
        'bt_atualizar_cliente
        '
        Me.bt_atualizar_cliente.Image = CType(resources.GetObject("bt_atualizar_cliente.Image"), System.Drawing.Image)
        Me.bt_atualizar_cliente.Location = New System.Drawing.Point(791, 39)
        Me.bt_atualizar_cliente.Name = "bt_atualizar_cliente"
        Me.bt_atualizar_cliente.Size = New System.Drawing.Size(32, 27)
        Me.bt_atualizar_cliente.TabIndex = 43
        Me.bt_atualizar_cliente.UseVisualStyleBackColor = True
        '
        'bt_pesq_atendimento
        '
        Me.bt_pesq_atendimento.Image = My.Resources.Resources.pesquisar
        Me.bt_pesq_atendimento.Location = New System.Drawing.Point(966, 42)
        Me.bt_pesq_atendimento.Name = "bt_pesq_atendimento"
        Me.bt_pesq_atendimento.Size = New System.Drawing.Size(32, 24)
        Me.bt_pesq_atendimento.TabIndex = 39
        Me.bt_pesq_atendimento.UseVisualStyleBackColor = True
        '
        'bt_ver_dados_cliente
        '
        Me.bt_ver_dados_cliente.Image = My.Resources.Resources.pesquisar
        Me.bt_ver_dados_cliente.Location = New System.Drawing.Point(763, 39)
        Me.bt_ver_dados_cliente.Name = "bt_ver_dados_cliente"
        Me.bt_ver_dados_cliente.Size = New System.Drawing.Size(32, 27)
        Me.bt_ver_dados_cliente.TabIndex = 9
        Me.bt_ver_dados_cliente.UseVisualStyleBackColor = True
        '
        'frm_cad_vendas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1223, 592)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.grp_cliente)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.txt_mensagem)
        Me.Controls.Add(Me.cmb_financeira)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.txt_id_arquiteto)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.lbl_lancar_financeiro)
        Me.Controls.Add(Me.txt_observacao)
        Me.Controls.Add(Me.grp_produto)
        Me.Controls.Add(Me.bt_atualizar_cliente)
        Me.Controls.Add(Me.txt_endereco_entrega)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.grp_parcelamento)
        Me.Controls.Add(Me.bt_pesq_atendimento)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.prg_carregando)
        Me.Controls.Add(Me.dbg_produto)
        Me.Controls.Add(Me.bt_ver_dados_cliente)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmb_cp)
        Me.Controls.Add(Me.txt_id_cp)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txt_atendimento)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmb_fp)
        Me.Controls.Add(Me.cmb_cliente)
        Me.Controls.Add(Me.txt_cliente)
        Me.Controls.Add(Me.txt_id_fp)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label67)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "frm_cad_vendas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grp_produto.ResumeLayout(False)
        Me.grp_produto.PerformLayout()
        CType(Me.pct_caminho_imagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dbg_produto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_cliente.ResumeLayout(False)
        Me.grp_cliente.PerformLayout()
        Me.grp_desconto.ResumeLayout(False)
        Me.grp_desconto.PerformLayout()
        Me.grp_parcelamento.ResumeLayout(False)
        CType(Me.dbg_parcelamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents bt_salvar As Button
    Private WithEvents cmb_captador As System.Windows.Forms.ComboBox
    Private WithEvents cmb_usuario_3 As System.Windows.Forms.ComboBox
    Private WithEvents cmb_usuario_2 As System.Windows.Forms.ComboBox
End Class
