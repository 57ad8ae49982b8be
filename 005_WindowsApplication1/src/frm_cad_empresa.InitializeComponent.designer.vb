Partial Class frm_cad_empresa
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txt_achar_promob_em = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.cmb_bandeira = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txt_mensagem_venda = New System.Windows.Forms.TextBox()
        Me.txt_mensagem_sistema = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.grp_dados_empresa = New System.Windows.Forms.GroupBox()
        Me.txt_empresa = New System.Windows.Forms.TextBox()
        Me.lbl_codigo_uf = New System.Windows.Forms.Label()
        Me.txt_ie = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt_cnpj = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txt_site = New System.Windows.Forms.TextBox()
        Me.txt_email = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_telefone_2 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_fax = New System.Windows.Forms.TextBox()
        Me.txt_telefone_1 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbl_codigo_pais = New System.Windows.Forms.Label()
        Me.cmb_pais = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_cep = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbl_codigo_cidade = New System.Windows.Forms.Label()
        Me.cmb_cidade = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmb_uf = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_bairro = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_endereco_numero = New System.Windows.Forms.TextBox()
        Me.txt_endereco = New System.Windows.Forms.TextBox()
        Me.txt_nome_fantasia = New System.Windows.Forms.TextBox()
        Me.txt_razao_social = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cmb_agenda_vendas = New System.Windows.Forms.ComboBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.cmb_data_entrega_automatica = New System.Windows.Forms.ComboBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.cmb_dados_ate = New System.Windows.Forms.ComboBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.txt_taxa_juros = New System.Windows.Forms.TextBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.cmb_sistema_comissao_montador = New System.Windows.Forms.ComboBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.cmb_ref_obrigatoria = New System.Windows.Forms.ComboBox()
        Me.lbl_ref_obrigatorio = New System.Windows.Forms.Label()
        Me.cmb_na_vez = New System.Windows.Forms.ComboBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.cmb_modelo_montagem = New System.Windows.Forms.ComboBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.cmb_uteis_corridos = New System.Windows.Forms.ComboBox()
        Me.txt_somar_dias_entrega = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.cmb_obrigatorio_email_cliente = New System.Windows.Forms.ComboBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.cmb_msg_limite_cliente = New System.Windows.Forms.ComboBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.cmb_solicitar_medida = New System.Windows.Forms.ComboBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.cmb_modelo_venda = New System.Windows.Forms.ComboBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txt_desconto_04 = New System.Windows.Forms.TextBox()
        Me.txt_desconto_03 = New System.Windows.Forms.TextBox()
        Me.txt_desconto_02 = New System.Windows.Forms.TextBox()
        Me.txt_desconto_01 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.cmb_agendamento_obrigatorio = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.cmb_alterar_coeficiente = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmb_id_atendimento_na_venda = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmb_verificar_montagem = New System.Windows.Forms.ComboBox()
        Me.cmb_emitir_anexo = New System.Windows.Forms.ComboBox()
        Me.cmb_emitir_contrato = New System.Windows.Forms.ComboBox()
        Me.cmb_sistema_comissao = New System.Windows.Forms.ComboBox()
        Me.cmb_obrigatorio_dados_cliente = New System.Windows.Forms.ComboBox()
        Me.cmb_imprimir_em = New System.Windows.Forms.ComboBox()
        Me.cmb_descricao_obrigatoria_produto = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txt_qtd_max_parc_vista = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txt_maior_desconto = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txt_margem_minima_varejo = New System.Windows.Forms.TextBox()
        Me.txt_margem_minima_atacado = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.cmb_porta = New System.Windows.Forms.ComboBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.cmb_imprimir_no_pdv = New System.Windows.Forms.ComboBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txt_valor_acrescimo_nota = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.txt_imposto_acumulado = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.txt_chave_nfe = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txt_marca = New System.Windows.Forms.TextBox()
        Me.txt_especie = New System.Windows.Forms.TextBox()
        Me.cmb_crt = New System.Windows.Forms.ComboBox()
        Me.txt_serie = New System.Windows.Forms.TextBox()
        Me.cmb_imp_cupom_fiscal = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txt_cod_mod_dcto_fiscal = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txt_codigo_municipio = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txt_aliquota_icms = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.cmb_optante_simples = New System.Windows.Forms.ComboBox()
        Me.txt_prox_lote = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txt_prox_nfe = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cmb_autonumeracao_oc = New System.Windows.Forms.ComboBox()
        Me.txt_prox_pos_venda = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txt_prox_montagem = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txt_prox_oc = New System.Windows.Forms.TextBox()
        Me.txt_prox_duplicata = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txt_prox_os = New System.Windows.Forms.TextBox()
        Me.txt_prox_venda = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txt_prox_recibo = New System.Windows.Forms.TextBox()
        Me.txt_prox_fecha_cx = New System.Windows.Forms.TextBox()
        Me.txt_prox_orcamento = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.bt_enviar_quantidade_sms = New System.Windows.Forms.Button()
        Me.grp_sms = New System.Windows.Forms.GroupBox()
        Me.cmb_entrega_mercadoria_sms = New System.Windows.Forms.ComboBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.cmb_termino_montagem_sms = New System.Windows.Forms.ComboBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.cmb_inicio_montagem_sms = New System.Windows.Forms.ComboBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.cmb_venda_cliente_sms = New System.Windows.Forms.ComboBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.cmb_venda_sms = New System.Windows.Forms.ComboBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.txt_quantidade_sms = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.cmb_usar_sms = New System.Windows.Forms.ComboBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.txt_destino_2_sms = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.txt_destino_1_sms = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txt_identificacao_origem_sms = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.txt_prazo_entrega_futura = New System.Windows.Forms.TextBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.txt_programacao_montagem = New System.Windows.Forms.TextBox()
        Me.txt_programacao_entrega = New System.Windows.Forms.TextBox()
        Me.txt_chegada_mercadoria = New System.Windows.Forms.TextBox()
        Me.txt_implantacao_pedido = New System.Windows.Forms.TextBox()
        Me.txt_revisao_projeto = New System.Windows.Forms.TextBox()
        Me.txt_liberacao_financeira = New System.Windows.Forms.TextBox()
        Me.txt_conferencia_medida = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.txt_taxa_promob_30 = New System.Windows.Forms.TextBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txt_medida_fc = New System.Windows.Forms.TextBox()
        Me.txt_medida_dc = New System.Windows.Forms.TextBox()
        Me.txt_aditivo_consumo = New System.Windows.Forms.TextBox()
        Me.txt_valor_combustivel = New System.Windows.Forms.TextBox()
        Me.txt_media_consumo = New System.Windows.Forms.TextBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.txt_comissao_montador = New System.Windows.Forms.TextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TXT_PORTA = New System.Windows.Forms.TextBox()
        Me.TXT_SMTP_EMPRESA = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.txt_percentual_vale_funcionario = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.txt_contrato_banco = New System.Windows.Forms.TextBox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.txt_contrato = New System.Windows.Forms.TextBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.bt_excluir = New System.Windows.Forms.Button()
        Me.dbg_feriados = New System.Windows.Forms.DataGridView()
        Me.DataFeriado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MotivoFeriado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bt_ferramentas = New System.Windows.Forms.Button()
        Me.grp_senha = New System.Windows.Forms.Panel()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.txt_senha = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_desbloquear = New System.Windows.Forms.Button()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.txt_taxa_promob_60 = New System.Windows.Forms.TextBox()
        Me.txt_taxa_promob_90 = New System.Windows.Forms.TextBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.grp_dados_empresa.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.grp_sms.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        CType(Me.dbg_feriados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_senha.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(157, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(708, 430)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.txt_achar_promob_em)
        Me.TabPage1.Controls.Add(Me.Label62)
        Me.TabPage1.Controls.Add(Me.cmb_bandeira)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.txt_mensagem_venda)
        Me.TabPage1.Controls.Add(Me.txt_mensagem_sistema)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.grp_dados_empresa)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(700, 404)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Dados Gerais"
        '
        'txt_achar_promob_em
        '
        Me.txt_achar_promob_em.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_achar_promob_em.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_achar_promob_em.Location = New System.Drawing.Point(389, 374)
        Me.txt_achar_promob_em.Name = "txt_achar_promob_em"
        Me.txt_achar_promob_em.Size = New System.Drawing.Size(297, 20)
        Me.txt_achar_promob_em.TabIndex = 20
        Me.txt_achar_promob_em.Visible = False
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(289, 374)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(63, 13)
        Me.Label62.TabIndex = 19
        Me.Label62.Text = "Promob em:"
        Me.Label62.Visible = False
        '
        'cmb_bandeira
        '
        Me.cmb_bandeira.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_bandeira.FormattingEnabled = True
        Me.cmb_bandeira.Location = New System.Drawing.Point(99, 374)
        Me.cmb_bandeira.MaxLength = 15
        Me.cmb_bandeira.Name = "cmb_bandeira"
        Me.cmb_bandeira.Size = New System.Drawing.Size(183, 21)
        Me.cmb_bandeira.TabIndex = 18
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(14, 374)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(49, 13)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Bandeira"
        '
        'txt_mensagem_venda
        '
        Me.txt_mensagem_venda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_mensagem_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_mensagem_venda.Location = New System.Drawing.Point(99, 326)
        Me.txt_mensagem_venda.MaxLength = 600
        Me.txt_mensagem_venda.Multiline = True
        Me.txt_mensagem_venda.Name = "txt_mensagem_venda"
        Me.txt_mensagem_venda.Size = New System.Drawing.Size(468, 42)
        Me.txt_mensagem_venda.TabIndex = 17
        '
        'txt_mensagem_sistema
        '
        Me.txt_mensagem_sistema.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_mensagem_sistema.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_mensagem_sistema.Location = New System.Drawing.Point(99, 271)
        Me.txt_mensagem_sistema.MaxLength = 100
        Me.txt_mensagem_sistema.Multiline = True
        Me.txt_mensagem_sistema.Name = "txt_mensagem_sistema"
        Me.txt_mensagem_sistema.Size = New System.Drawing.Size(468, 49)
        Me.txt_mensagem_sistema.TabIndex = 16
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(14, 326)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 13)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "Msg venda"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(14, 271)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(68, 13)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "Msg. sistema"
        '
        'grp_dados_empresa
        '
        Me.grp_dados_empresa.BackColor = System.Drawing.Color.White
        Me.grp_dados_empresa.Controls.Add(Me.txt_empresa)
        Me.grp_dados_empresa.Controls.Add(Me.lbl_codigo_uf)
        Me.grp_dados_empresa.Controls.Add(Me.txt_ie)
        Me.grp_dados_empresa.Controls.Add(Me.Label16)
        Me.grp_dados_empresa.Controls.Add(Me.txt_cnpj)
        Me.grp_dados_empresa.Controls.Add(Me.Label15)
        Me.grp_dados_empresa.Controls.Add(Me.txt_site)
        Me.grp_dados_empresa.Controls.Add(Me.txt_email)
        Me.grp_dados_empresa.Controls.Add(Me.Label14)
        Me.grp_dados_empresa.Controls.Add(Me.Label13)
        Me.grp_dados_empresa.Controls.Add(Me.txt_telefone_2)
        Me.grp_dados_empresa.Controls.Add(Me.Label12)
        Me.grp_dados_empresa.Controls.Add(Me.txt_fax)
        Me.grp_dados_empresa.Controls.Add(Me.txt_telefone_1)
        Me.grp_dados_empresa.Controls.Add(Me.Label11)
        Me.grp_dados_empresa.Controls.Add(Me.lbl_codigo_pais)
        Me.grp_dados_empresa.Controls.Add(Me.cmb_pais)
        Me.grp_dados_empresa.Controls.Add(Me.Label9)
        Me.grp_dados_empresa.Controls.Add(Me.txt_cep)
        Me.grp_dados_empresa.Controls.Add(Me.Label8)
        Me.grp_dados_empresa.Controls.Add(Me.lbl_codigo_cidade)
        Me.grp_dados_empresa.Controls.Add(Me.cmb_cidade)
        Me.grp_dados_empresa.Controls.Add(Me.Label6)
        Me.grp_dados_empresa.Controls.Add(Me.cmb_uf)
        Me.grp_dados_empresa.Controls.Add(Me.Label5)
        Me.grp_dados_empresa.Controls.Add(Me.txt_bairro)
        Me.grp_dados_empresa.Controls.Add(Me.Label1)
        Me.grp_dados_empresa.Controls.Add(Me.txt_endereco_numero)
        Me.grp_dados_empresa.Controls.Add(Me.txt_endereco)
        Me.grp_dados_empresa.Controls.Add(Me.txt_nome_fantasia)
        Me.grp_dados_empresa.Controls.Add(Me.txt_razao_social)
        Me.grp_dados_empresa.Controls.Add(Me.Label4)
        Me.grp_dados_empresa.Controls.Add(Me.Label3)
        Me.grp_dados_empresa.Controls.Add(Me.Label2)
        Me.grp_dados_empresa.Enabled = False
        Me.grp_dados_empresa.ForeColor = System.Drawing.Color.Black
        Me.grp_dados_empresa.Location = New System.Drawing.Point(8, 6)
        Me.grp_dados_empresa.Name = "grp_dados_empresa"
        Me.grp_dados_empresa.Size = New System.Drawing.Size(678, 259)
        Me.grp_dados_empresa.TabIndex = 8
        Me.grp_dados_empresa.TabStop = False
        Me.grp_dados_empresa.Text = "Dados da empresa"
        '
        'txt_empresa
        '
        Me.txt_empresa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_empresa.Location = New System.Drawing.Point(91, 21)
        Me.txt_empresa.Name = "txt_empresa"
        Me.txt_empresa.Size = New System.Drawing.Size(54, 20)
        Me.txt_empresa.TabIndex = 0
        '
        'lbl_codigo_uf
        '
        Me.lbl_codigo_uf.AutoSize = True
        Me.lbl_codigo_uf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_codigo_uf.ForeColor = System.Drawing.Color.Black
        Me.lbl_codigo_uf.Location = New System.Drawing.Point(142, 115)
        Me.lbl_codigo_uf.Name = "lbl_codigo_uf"
        Me.lbl_codigo_uf.Size = New System.Drawing.Size(39, 13)
        Me.lbl_codigo_uf.TabIndex = 38
        Me.lbl_codigo_uf.Text = "Label7"
        '
        'txt_ie
        '
        Me.txt_ie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_ie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ie.Location = New System.Drawing.Point(265, 226)
        Me.txt_ie.MaxLength = 15
        Me.txt_ie.Name = "txt_ie"
        Me.txt_ie.Size = New System.Drawing.Size(125, 20)
        Me.txt_ie.TabIndex = 15
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(236, 226)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(27, 13)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "I.E."
        '
        'txt_cnpj
        '
        Me.txt_cnpj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cnpj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cnpj.Location = New System.Drawing.Point(91, 226)
        Me.txt_cnpj.MaxLength = 14
        Me.txt_cnpj.Name = "txt_cnpj"
        Me.txt_cnpj.Size = New System.Drawing.Size(139, 20)
        Me.txt_cnpj.TabIndex = 14
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(6, 226)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(34, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "CNPJ"
        '
        'txt_site
        '
        Me.txt_site.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_site.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_site.ForeColor = System.Drawing.Color.Blue
        Me.txt_site.Location = New System.Drawing.Point(91, 204)
        Me.txt_site.MaxLength = 50
        Me.txt_site.Name = "txt_site"
        Me.txt_site.Size = New System.Drawing.Size(459, 20)
        Me.txt_site.TabIndex = 13
        '
        'txt_email
        '
        Me.txt_email.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_email.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_email.ForeColor = System.Drawing.Color.Blue
        Me.txt_email.Location = New System.Drawing.Point(91, 181)
        Me.txt_email.MaxLength = 50
        Me.txt_email.Name = "txt_email"
        Me.txt_email.Size = New System.Drawing.Size(459, 20)
        Me.txt_email.TabIndex = 12
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(6, 204)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(25, 13)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "Site"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(6, 181)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(31, 13)
        Me.Label13.TabIndex = 32
        Me.Label13.Text = "email"
        '
        'txt_telefone_2
        '
        Me.txt_telefone_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_telefone_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_telefone_2.Location = New System.Drawing.Point(204, 159)
        Me.txt_telefone_2.MaxLength = 15
        Me.txt_telefone_2.Name = "txt_telefone_2"
        Me.txt_telefone_2.Size = New System.Drawing.Size(104, 20)
        Me.txt_telefone_2.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(314, 159)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(27, 13)
        Me.Label12.TabIndex = 30
        Me.Label12.Text = "Fax"
        '
        'txt_fax
        '
        Me.txt_fax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_fax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_fax.Location = New System.Drawing.Point(344, 159)
        Me.txt_fax.MaxLength = 15
        Me.txt_fax.Name = "txt_fax"
        Me.txt_fax.Size = New System.Drawing.Size(106, 20)
        Me.txt_fax.TabIndex = 11
        '
        'txt_telefone_1
        '
        Me.txt_telefone_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_telefone_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_telefone_1.Location = New System.Drawing.Point(91, 159)
        Me.txt_telefone_1.MaxLength = 15
        Me.txt_telefone_1.Name = "txt_telefone_1"
        Me.txt_telefone_1.Size = New System.Drawing.Size(107, 20)
        Me.txt_telefone_1.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(6, 162)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 13)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "Telefone"
        '
        'lbl_codigo_pais
        '
        Me.lbl_codigo_pais.AutoSize = True
        Me.lbl_codigo_pais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_codigo_pais.ForeColor = System.Drawing.Color.Black
        Me.lbl_codigo_pais.Location = New System.Drawing.Point(356, 138)
        Me.lbl_codigo_pais.Name = "lbl_codigo_pais"
        Me.lbl_codigo_pais.Size = New System.Drawing.Size(45, 13)
        Me.lbl_codigo_pais.TabIndex = 26
        Me.lbl_codigo_pais.Text = "Label10"
        '
        'cmb_pais
        '
        Me.cmb_pais.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_pais.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_pais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_pais.FormattingEnabled = True
        Me.cmb_pais.Location = New System.Drawing.Point(214, 135)
        Me.cmb_pais.MaxLength = 4
        Me.cmb_pais.Name = "cmb_pais"
        Me.cmb_pais.Size = New System.Drawing.Size(121, 21)
        Me.cmb_pais.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(169, 137)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 13)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "País"
        '
        'txt_cep
        '
        Me.txt_cep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cep.Location = New System.Drawing.Point(91, 137)
        Me.txt_cep.MaxLength = 8
        Me.txt_cep.Name = "txt_cep"
        Me.txt_cep.Size = New System.Drawing.Size(63, 20)
        Me.txt_cep.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(6, 137)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(28, 13)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "CEP"
        '
        'lbl_codigo_cidade
        '
        Me.lbl_codigo_cidade.AutoSize = True
        Me.lbl_codigo_cidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_codigo_cidade.ForeColor = System.Drawing.Color.Black
        Me.lbl_codigo_cidade.Location = New System.Drawing.Point(484, 113)
        Me.lbl_codigo_cidade.Name = "lbl_codigo_cidade"
        Me.lbl_codigo_cidade.Size = New System.Drawing.Size(39, 13)
        Me.lbl_codigo_cidade.TabIndex = 21
        Me.lbl_codigo_cidade.Text = "Label7"
        '
        'cmb_cidade
        '
        Me.cmb_cidade.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_cidade.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_cidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_cidade.FormattingEnabled = True
        Me.cmb_cidade.Location = New System.Drawing.Point(265, 113)
        Me.cmb_cidade.MaxLength = 30
        Me.cmb_cidade.Name = "cmb_cidade"
        Me.cmb_cidade.Size = New System.Drawing.Size(204, 21)
        Me.cmb_cidade.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(211, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Cidade"
        '
        'cmb_uf
        '
        Me.cmb_uf.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_uf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_uf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_uf.FormattingEnabled = True
        Me.cmb_uf.Location = New System.Drawing.Point(91, 113)
        Me.cmb_uf.MaxLength = 2
        Me.cmb_uf.Name = "cmb_uf"
        Me.cmb_uf.Size = New System.Drawing.Size(43, 21)
        Me.cmb_uf.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(6, 113)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "UF"
        '
        'txt_bairro
        '
        Me.txt_bairro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_bairro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_bairro.Location = New System.Drawing.Point(91, 91)
        Me.txt_bairro.MaxLength = 30
        Me.txt_bairro.Name = "txt_bairro"
        Me.txt_bairro.Size = New System.Drawing.Size(432, 20)
        Me.txt_bairro.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(6, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Bairro"
        '
        'txt_endereco_numero
        '
        Me.txt_endereco_numero.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_endereco_numero.Location = New System.Drawing.Point(589, 69)
        Me.txt_endereco_numero.Name = "txt_endereco_numero"
        Me.txt_endereco_numero.Size = New System.Drawing.Size(65, 20)
        Me.txt_endereco_numero.TabIndex = 3
        '
        'txt_endereco
        '
        Me.txt_endereco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_endereco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_endereco.Location = New System.Drawing.Point(91, 69)
        Me.txt_endereco.MaxLength = 50
        Me.txt_endereco.Name = "txt_endereco"
        Me.txt_endereco.Size = New System.Drawing.Size(492, 20)
        Me.txt_endereco.TabIndex = 2
        '
        'txt_nome_fantasia
        '
        Me.txt_nome_fantasia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_nome_fantasia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nome_fantasia.Location = New System.Drawing.Point(91, 47)
        Me.txt_nome_fantasia.MaxLength = 50
        Me.txt_nome_fantasia.Name = "txt_nome_fantasia"
        Me.txt_nome_fantasia.Size = New System.Drawing.Size(563, 20)
        Me.txt_nome_fantasia.TabIndex = 1
        '
        'txt_razao_social
        '
        Me.txt_razao_social.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_razao_social.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_razao_social.Location = New System.Drawing.Point(151, 21)
        Me.txt_razao_social.MaxLength = 50
        Me.txt_razao_social.Name = "txt_razao_social"
        Me.txt_razao_social.Size = New System.Drawing.Size(503, 20)
        Me.txt_razao_social.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(6, 69)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Endereço"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(6, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Nome fantasia"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(6, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Empresa"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.cmb_agenda_vendas)
        Me.TabPage2.Controls.Add(Me.Label104)
        Me.TabPage2.Controls.Add(Me.cmb_data_entrega_automatica)
        Me.TabPage2.Controls.Add(Me.Label103)
        Me.TabPage2.Controls.Add(Me.cmb_dados_ate)
        Me.TabPage2.Controls.Add(Me.Label102)
        Me.TabPage2.Controls.Add(Me.txt_taxa_juros)
        Me.TabPage2.Controls.Add(Me.Label101)
        Me.TabPage2.Controls.Add(Me.cmb_sistema_comissao_montador)
        Me.TabPage2.Controls.Add(Me.Label91)
        Me.TabPage2.Controls.Add(Me.cmb_ref_obrigatoria)
        Me.TabPage2.Controls.Add(Me.lbl_ref_obrigatorio)
        Me.TabPage2.Controls.Add(Me.cmb_na_vez)
        Me.TabPage2.Controls.Add(Me.Label85)
        Me.TabPage2.Controls.Add(Me.cmb_modelo_montagem)
        Me.TabPage2.Controls.Add(Me.Label82)
        Me.TabPage2.Controls.Add(Me.cmb_uteis_corridos)
        Me.TabPage2.Controls.Add(Me.txt_somar_dias_entrega)
        Me.TabPage2.Controls.Add(Me.Label63)
        Me.TabPage2.Controls.Add(Me.cmb_obrigatorio_email_cliente)
        Me.TabPage2.Controls.Add(Me.Label61)
        Me.TabPage2.Controls.Add(Me.cmb_msg_limite_cliente)
        Me.TabPage2.Controls.Add(Me.Label60)
        Me.TabPage2.Controls.Add(Me.cmb_solicitar_medida)
        Me.TabPage2.Controls.Add(Me.Label58)
        Me.TabPage2.Controls.Add(Me.cmb_modelo_venda)
        Me.TabPage2.Controls.Add(Me.Label57)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.cmb_agendamento_obrigatorio)
        Me.TabPage2.Controls.Add(Me.Label50)
        Me.TabPage2.Controls.Add(Me.cmb_alterar_coeficiente)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.cmb_id_atendimento_na_venda)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.cmb_verificar_montagem)
        Me.TabPage2.Controls.Add(Me.cmb_emitir_anexo)
        Me.TabPage2.Controls.Add(Me.cmb_emitir_contrato)
        Me.TabPage2.Controls.Add(Me.cmb_sistema_comissao)
        Me.TabPage2.Controls.Add(Me.cmb_obrigatorio_dados_cliente)
        Me.TabPage2.Controls.Add(Me.cmb_imprimir_em)
        Me.TabPage2.Controls.Add(Me.cmb_descricao_obrigatoria_produto)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.txt_qtd_max_parc_vista)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.txt_maior_desconto)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(700, 404)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Dados P/ Venda"
        '
        'cmb_agenda_vendas
        '
        Me.cmb_agenda_vendas.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_agenda_vendas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_agenda_vendas.FormattingEnabled = True
        Me.cmb_agenda_vendas.Items.AddRange(New Object() {"", "Individual", "Geral"})
        Me.cmb_agenda_vendas.Location = New System.Drawing.Point(481, 119)
        Me.cmb_agenda_vendas.Name = "cmb_agenda_vendas"
        Me.cmb_agenda_vendas.Size = New System.Drawing.Size(121, 21)
        Me.cmb_agenda_vendas.TabIndex = 57
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(358, 123)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(119, 13)
        Me.Label104.TabIndex = 58
        Me.Label104.Text = "Carregar agenda venda"
        '
        'cmb_data_entrega_automatica
        '
        Me.cmb_data_entrega_automatica.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_data_entrega_automatica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_data_entrega_automatica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_data_entrega_automatica.FormattingEnabled = True
        Me.cmb_data_entrega_automatica.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.cmb_data_entrega_automatica.Location = New System.Drawing.Point(481, 342)
        Me.cmb_data_entrega_automatica.Name = "cmb_data_entrega_automatica"
        Me.cmb_data_entrega_automatica.Size = New System.Drawing.Size(121, 21)
        Me.cmb_data_entrega_automatica.TabIndex = 56
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(358, 345)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(99, 13)
        Me.Label103.TabIndex = 55
        Me.Label103.Text = "Entrega automatica"
        '
        'cmb_dados_ate
        '
        Me.cmb_dados_ate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_dados_ate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_dados_ate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_dados_ate.FormattingEnabled = True
        Me.cmb_dados_ate.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.cmb_dados_ate.Location = New System.Drawing.Point(481, 314)
        Me.cmb_dados_ate.Name = "cmb_dados_ate"
        Me.cmb_dados_ate.Size = New System.Drawing.Size(121, 21)
        Me.cmb_dados_ate.TabIndex = 54
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(358, 317)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(114, 13)
        Me.Label102.TabIndex = 53
        Me.Label102.Text = "Obrigatório Dados Ate."
        '
        'txt_taxa_juros
        '
        Me.txt_taxa_juros.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_taxa_juros.Location = New System.Drawing.Point(273, 12)
        Me.txt_taxa_juros.Name = "txt_taxa_juros"
        Me.txt_taxa_juros.Size = New System.Drawing.Size(66, 20)
        Me.txt_taxa_juros.TabIndex = 52
        Me.txt_taxa_juros.Text = "0,00"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(198, 15)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(71, 13)
        Me.Label101.TabIndex = 51
        Me.Label101.Text = "Taxa de juros"
        '
        'cmb_sistema_comissao_montador
        '
        Me.cmb_sistema_comissao_montador.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_sistema_comissao_montador.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_sistema_comissao_montador.FormattingEnabled = True
        Me.cmb_sistema_comissao_montador.Items.AddRange(New Object() {"", "Venda", "Compra"})
        Me.cmb_sistema_comissao_montador.Location = New System.Drawing.Point(481, 143)
        Me.cmb_sistema_comissao_montador.Name = "cmb_sistema_comissao_montador"
        Me.cmb_sistema_comissao_montador.Size = New System.Drawing.Size(121, 21)
        Me.cmb_sistema_comissao_montador.TabIndex = 39
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(358, 147)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(102, 13)
        Me.Label91.TabIndex = 50
        Me.Label91.Text = "Sist. Com. Montador"
        '
        'cmb_ref_obrigatoria
        '
        Me.cmb_ref_obrigatoria.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_ref_obrigatoria.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_ref_obrigatoria.FormattingEnabled = True
        Me.cmb_ref_obrigatoria.Items.AddRange(New Object() {"", "Sim", "Não"})
        Me.cmb_ref_obrigatoria.Location = New System.Drawing.Point(481, 167)
        Me.cmb_ref_obrigatoria.Name = "cmb_ref_obrigatoria"
        Me.cmb_ref_obrigatoria.Size = New System.Drawing.Size(121, 21)
        Me.cmb_ref_obrigatoria.TabIndex = 40
        '
        'lbl_ref_obrigatorio
        '
        Me.lbl_ref_obrigatorio.AutoSize = True
        Me.lbl_ref_obrigatorio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ref_obrigatorio.Location = New System.Drawing.Point(359, 172)
        Me.lbl_ref_obrigatorio.Name = "lbl_ref_obrigatorio"
        Me.lbl_ref_obrigatorio.Size = New System.Drawing.Size(79, 13)
        Me.lbl_ref_obrigatorio.TabIndex = 48
        Me.lbl_ref_obrigatorio.Text = "Ref. obrigatória"
        '
        'cmb_na_vez
        '
        Me.cmb_na_vez.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_na_vez.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_na_vez.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_na_vez.FormattingEnabled = True
        Me.cmb_na_vez.Items.AddRange(New Object() {"Não", "Sim"})
        Me.cmb_na_vez.Location = New System.Drawing.Point(481, 191)
        Me.cmb_na_vez.Name = "cmb_na_vez"
        Me.cmb_na_vez.Size = New System.Drawing.Size(121, 21)
        Me.cmb_na_vez.TabIndex = 41
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(358, 195)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(41, 13)
        Me.Label85.TabIndex = 46
        Me.Label85.Text = "Na vez"
        '
        'cmb_modelo_montagem
        '
        Me.cmb_modelo_montagem.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_modelo_montagem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_modelo_montagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_modelo_montagem.FormattingEnabled = True
        Me.cmb_modelo_montagem.Items.AddRange(New Object() {"Completo", "Resumido"})
        Me.cmb_modelo_montagem.Location = New System.Drawing.Point(481, 288)
        Me.cmb_modelo_montagem.Name = "cmb_modelo_montagem"
        Me.cmb_modelo_montagem.Size = New System.Drawing.Size(121, 21)
        Me.cmb_modelo_montagem.TabIndex = 47
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(358, 293)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(95, 13)
        Me.Label82.TabIndex = 44
        Me.Label82.Text = "Mod de montagem"
        '
        'cmb_uteis_corridos
        '
        Me.cmb_uteis_corridos.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_uteis_corridos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_uteis_corridos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_uteis_corridos.FormattingEnabled = True
        Me.cmb_uteis_corridos.Items.AddRange(New Object() {"", "Corridos", "Uteis"})
        Me.cmb_uteis_corridos.Location = New System.Drawing.Point(524, 370)
        Me.cmb_uteis_corridos.Name = "cmb_uteis_corridos"
        Me.cmb_uteis_corridos.Size = New System.Drawing.Size(78, 21)
        Me.cmb_uteis_corridos.TabIndex = 46
        '
        'txt_somar_dias_entrega
        '
        Me.txt_somar_dias_entrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_somar_dias_entrega.Location = New System.Drawing.Point(481, 370)
        Me.txt_somar_dias_entrega.Name = "txt_somar_dias_entrega"
        Me.txt_somar_dias_entrega.Size = New System.Drawing.Size(36, 20)
        Me.txt_somar_dias_entrega.TabIndex = 45
        Me.txt_somar_dias_entrega.Text = "42"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(358, 372)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(98, 13)
        Me.Label63.TabIndex = 42
        Me.Label63.Text = "Somar dias entrega"
        '
        'cmb_obrigatorio_email_cliente
        '
        Me.cmb_obrigatorio_email_cliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_obrigatorio_email_cliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_obrigatorio_email_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_obrigatorio_email_cliente.FormattingEnabled = True
        Me.cmb_obrigatorio_email_cliente.Items.AddRange(New Object() {"", "Sim", "Não"})
        Me.cmb_obrigatorio_email_cliente.Location = New System.Drawing.Point(481, 263)
        Me.cmb_obrigatorio_email_cliente.Name = "cmb_obrigatorio_email_cliente"
        Me.cmb_obrigatorio_email_cliente.Size = New System.Drawing.Size(121, 21)
        Me.cmb_obrigatorio_email_cliente.TabIndex = 44
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(358, 267)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(97, 13)
        Me.Label61.TabIndex = 41
        Me.Label61.Text = "Obrig. email Cliente"
        '
        'cmb_msg_limite_cliente
        '
        Me.cmb_msg_limite_cliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_msg_limite_cliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_msg_limite_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_msg_limite_cliente.FormattingEnabled = True
        Me.cmb_msg_limite_cliente.Items.AddRange(New Object() {"", "Sim", "Não"})
        Me.cmb_msg_limite_cliente.Location = New System.Drawing.Point(481, 239)
        Me.cmb_msg_limite_cliente.Name = "cmb_msg_limite_cliente"
        Me.cmb_msg_limite_cliente.Size = New System.Drawing.Size(121, 21)
        Me.cmb_msg_limite_cliente.TabIndex = 43
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(358, 242)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(87, 13)
        Me.Label60.TabIndex = 40
        Me.Label60.Text = "Msg limite cliente"
        '
        'cmb_solicitar_medida
        '
        Me.cmb_solicitar_medida.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_solicitar_medida.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_solicitar_medida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_solicitar_medida.FormattingEnabled = True
        Me.cmb_solicitar_medida.Items.AddRange(New Object() {"", "Sim", "Nao"})
        Me.cmb_solicitar_medida.Location = New System.Drawing.Point(481, 215)
        Me.cmb_solicitar_medida.Name = "cmb_solicitar_medida"
        Me.cmb_solicitar_medida.Size = New System.Drawing.Size(121, 21)
        Me.cmb_solicitar_medida.TabIndex = 42
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(358, 220)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(88, 13)
        Me.Label58.TabIndex = 38
        Me.Label58.Text = "Solicitar Medida?"
        '
        'cmb_modelo_venda
        '
        Me.cmb_modelo_venda.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_modelo_venda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_modelo_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_modelo_venda.FormattingEnabled = True
        Me.cmb_modelo_venda.Items.AddRange(New Object() {"MPlanej", "MPlanej1", "MPlanejLg", "MPlanejRes"})
        Me.cmb_modelo_venda.Location = New System.Drawing.Point(189, 369)
        Me.cmb_modelo_venda.Name = "cmb_modelo_venda"
        Me.cmb_modelo_venda.Size = New System.Drawing.Size(121, 21)
        Me.cmb_modelo_venda.TabIndex = 33
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(10, 373)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(76, 13)
        Me.Label57.TabIndex = 37
        Me.Label57.Text = "Modelo Venda"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_desconto_04)
        Me.GroupBox1.Controls.Add(Me.txt_desconto_03)
        Me.GroupBox1.Controls.Add(Me.txt_desconto_02)
        Me.GroupBox1.Controls.Add(Me.txt_desconto_01)
        Me.GroupBox1.Controls.Add(Me.Label54)
        Me.GroupBox1.Controls.Add(Me.Label53)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.Label51)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(345, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(257, 78)
        Me.GroupBox1.TabIndex = 34
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Descontos da venda"
        '
        'txt_desconto_04
        '
        Me.txt_desconto_04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_desconto_04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_desconto_04.Location = New System.Drawing.Point(200, 41)
        Me.txt_desconto_04.Name = "txt_desconto_04"
        Me.txt_desconto_04.Size = New System.Drawing.Size(51, 20)
        Me.txt_desconto_04.TabIndex = 38
        '
        'txt_desconto_03
        '
        Me.txt_desconto_03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_desconto_03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_desconto_03.Location = New System.Drawing.Point(71, 40)
        Me.txt_desconto_03.Name = "txt_desconto_03"
        Me.txt_desconto_03.Size = New System.Drawing.Size(51, 20)
        Me.txt_desconto_03.TabIndex = 37
        '
        'txt_desconto_02
        '
        Me.txt_desconto_02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_desconto_02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_desconto_02.Location = New System.Drawing.Point(201, 16)
        Me.txt_desconto_02.Name = "txt_desconto_02"
        Me.txt_desconto_02.Size = New System.Drawing.Size(50, 20)
        Me.txt_desconto_02.TabIndex = 36
        '
        'txt_desconto_01
        '
        Me.txt_desconto_01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_desconto_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_desconto_01.ForeColor = System.Drawing.Color.Black
        Me.txt_desconto_01.Location = New System.Drawing.Point(72, 16)
        Me.txt_desconto_01.Name = "txt_desconto_01"
        Me.txt_desconto_01.Size = New System.Drawing.Size(50, 20)
        Me.txt_desconto_01.TabIndex = 35
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(136, 45)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(62, 13)
        Me.Label54.TabIndex = 3
        Me.Label54.Text = "Desconto 4"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(7, 42)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(62, 13)
        Me.Label53.TabIndex = 2
        Me.Label53.Text = "Desconto 3"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(136, 19)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(62, 13)
        Me.Label52.TabIndex = 1
        Me.Label52.Text = "Desconto 2"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(8, 19)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(62, 13)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "Desconto 1"
        '
        'cmb_agendamento_obrigatorio
        '
        Me.cmb_agendamento_obrigatorio.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_agendamento_obrigatorio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_agendamento_obrigatorio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_agendamento_obrigatorio.FormattingEnabled = True
        Me.cmb_agendamento_obrigatorio.Items.AddRange(New Object() {"Sim", "Não"})
        Me.cmb_agendamento_obrigatorio.Location = New System.Drawing.Point(189, 343)
        Me.cmb_agendamento_obrigatorio.Name = "cmb_agendamento_obrigatorio"
        Me.cmb_agendamento_obrigatorio.Size = New System.Drawing.Size(121, 21)
        Me.cmb_agendamento_obrigatorio.TabIndex = 32
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(10, 347)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(133, 13)
        Me.Label50.TabIndex = 34
        Me.Label50.Text = "Agendamento Obrigatório?"
        '
        'cmb_alterar_coeficiente
        '
        Me.cmb_alterar_coeficiente.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_alterar_coeficiente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_alterar_coeficiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_alterar_coeficiente.FormattingEnabled = True
        Me.cmb_alterar_coeficiente.Items.AddRange(New Object() {"", "Sim", "Não"})
        Me.cmb_alterar_coeficiente.Location = New System.Drawing.Point(189, 316)
        Me.cmb_alterar_coeficiente.Name = "cmb_alterar_coeficiente"
        Me.cmb_alterar_coeficiente.Size = New System.Drawing.Size(121, 21)
        Me.cmb_alterar_coeficiente.TabIndex = 31
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(10, 320)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(98, 13)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "Alterar coeficiente?"
        '
        'cmb_id_atendimento_na_venda
        '
        Me.cmb_id_atendimento_na_venda.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_id_atendimento_na_venda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_id_atendimento_na_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_id_atendimento_na_venda.FormattingEnabled = True
        Me.cmb_id_atendimento_na_venda.Items.AddRange(New Object() {"Sim", "Não"})
        Me.cmb_id_atendimento_na_venda.Location = New System.Drawing.Point(189, 289)
        Me.cmb_id_atendimento_na_venda.Name = "cmb_id_atendimento_na_venda"
        Me.cmb_id_atendimento_na_venda.Size = New System.Drawing.Size(121, 21)
        Me.cmb_id_atendimento_na_venda.TabIndex = 30
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(10, 293)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(131, 13)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "Id atendimento na venda?"
        '
        'cmb_verificar_montagem
        '
        Me.cmb_verificar_montagem.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_verificar_montagem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_verificar_montagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_verificar_montagem.FormattingEnabled = True
        Me.cmb_verificar_montagem.Items.AddRange(New Object() {"Não", "Sim"})
        Me.cmb_verificar_montagem.Location = New System.Drawing.Point(189, 261)
        Me.cmb_verificar_montagem.Name = "cmb_verificar_montagem"
        Me.cmb_verificar_montagem.Size = New System.Drawing.Size(121, 21)
        Me.cmb_verificar_montagem.TabIndex = 29
        '
        'cmb_emitir_anexo
        '
        Me.cmb_emitir_anexo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_emitir_anexo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_emitir_anexo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_emitir_anexo.FormattingEnabled = True
        Me.cmb_emitir_anexo.Items.AddRange(New Object() {"Não", "Sim"})
        Me.cmb_emitir_anexo.Location = New System.Drawing.Point(189, 237)
        Me.cmb_emitir_anexo.Name = "cmb_emitir_anexo"
        Me.cmb_emitir_anexo.Size = New System.Drawing.Size(121, 21)
        Me.cmb_emitir_anexo.TabIndex = 28
        '
        'cmb_emitir_contrato
        '
        Me.cmb_emitir_contrato.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_emitir_contrato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_emitir_contrato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_emitir_contrato.FormattingEnabled = True
        Me.cmb_emitir_contrato.Items.AddRange(New Object() {"Não", "Sim"})
        Me.cmb_emitir_contrato.Location = New System.Drawing.Point(189, 212)
        Me.cmb_emitir_contrato.Name = "cmb_emitir_contrato"
        Me.cmb_emitir_contrato.Size = New System.Drawing.Size(121, 21)
        Me.cmb_emitir_contrato.TabIndex = 27
        '
        'cmb_sistema_comissao
        '
        Me.cmb_sistema_comissao.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_sistema_comissao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_sistema_comissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_sistema_comissao.FormattingEnabled = True
        Me.cmb_sistema_comissao.Items.AddRange(New Object() {"Simples", "Progressiva"})
        Me.cmb_sistema_comissao.Location = New System.Drawing.Point(189, 190)
        Me.cmb_sistema_comissao.Name = "cmb_sistema_comissao"
        Me.cmb_sistema_comissao.Size = New System.Drawing.Size(121, 21)
        Me.cmb_sistema_comissao.TabIndex = 26
        '
        'cmb_obrigatorio_dados_cliente
        '
        Me.cmb_obrigatorio_dados_cliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_obrigatorio_dados_cliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_obrigatorio_dados_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_obrigatorio_dados_cliente.FormattingEnabled = True
        Me.cmb_obrigatorio_dados_cliente.Items.AddRange(New Object() {"Não", "Sim"})
        Me.cmb_obrigatorio_dados_cliente.Location = New System.Drawing.Point(189, 166)
        Me.cmb_obrigatorio_dados_cliente.Name = "cmb_obrigatorio_dados_cliente"
        Me.cmb_obrigatorio_dados_cliente.Size = New System.Drawing.Size(121, 21)
        Me.cmb_obrigatorio_dados_cliente.TabIndex = 25
        '
        'cmb_imprimir_em
        '
        Me.cmb_imprimir_em.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_imprimir_em.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_imprimir_em.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_imprimir_em.FormattingEnabled = True
        Me.cmb_imprimir_em.Items.AddRange(New Object() {"Tela", "Formulário"})
        Me.cmb_imprimir_em.Location = New System.Drawing.Point(189, 142)
        Me.cmb_imprimir_em.Name = "cmb_imprimir_em"
        Me.cmb_imprimir_em.Size = New System.Drawing.Size(121, 21)
        Me.cmb_imprimir_em.TabIndex = 24
        '
        'cmb_descricao_obrigatoria_produto
        '
        Me.cmb_descricao_obrigatoria_produto.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_descricao_obrigatoria_produto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_descricao_obrigatoria_produto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_descricao_obrigatoria_produto.FormattingEnabled = True
        Me.cmb_descricao_obrigatoria_produto.Items.AddRange(New Object() {"Não", "Sim"})
        Me.cmb_descricao_obrigatoria_produto.Location = New System.Drawing.Point(189, 117)
        Me.cmb_descricao_obrigatoria_produto.Name = "cmb_descricao_obrigatoria_produto"
        Me.cmb_descricao_obrigatoria_produto.Size = New System.Drawing.Size(121, 21)
        Me.cmb_descricao_obrigatoria_produto.TabIndex = 23
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(8, 265)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(97, 13)
        Me.Label30.TabIndex = 11
        Me.Label30.Text = "Verificar montagem"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(8, 241)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(64, 13)
        Me.Label29.TabIndex = 10
        Me.Label29.Text = "Emitir anexo"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(8, 216)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(75, 13)
        Me.Label28.TabIndex = 9
        Me.Label28.Text = "Emitir Contrato"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(8, 194)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(106, 13)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "Sistema de comissão"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(8, 170)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(124, 13)
        Me.Label26.TabIndex = 7
        Me.Label26.Text = "Obrigatório dados cliente"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(8, 146)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(59, 13)
        Me.Label25.TabIndex = 6
        Me.Label25.Text = "Imprimir em"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(8, 121)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(146, 13)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "Descrição obrigatoria produto"
        '
        'txt_qtd_max_parc_vista
        '
        Me.txt_qtd_max_parc_vista.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_qtd_max_parc_vista.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_qtd_max_parc_vista.Location = New System.Drawing.Point(189, 92)
        Me.txt_qtd_max_parc_vista.MaxLength = 3
        Me.txt_qtd_max_parc_vista.Name = "txt_qtd_max_parc_vista"
        Me.txt_qtd_max_parc_vista.Size = New System.Drawing.Size(39, 20)
        Me.txt_qtd_max_parc_vista.TabIndex = 22
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(8, 96)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(107, 13)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "Qtd.max.parc. à vista"
        '
        'txt_maior_desconto
        '
        Me.txt_maior_desconto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_maior_desconto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_maior_desconto.Location = New System.Drawing.Point(108, 12)
        Me.txt_maior_desconto.MaxLength = 6
        Me.txt_maior_desconto.Name = "txt_maior_desconto"
        Me.txt_maior_desconto.Size = New System.Drawing.Size(66, 20)
        Me.txt_maior_desconto.TabIndex = 19
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txt_margem_minima_varejo)
        Me.GroupBox2.Controls.Add(Me.txt_margem_minima_atacado)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(11, 37)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(328, 47)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Margem minima"
        '
        'txt_margem_minima_varejo
        '
        Me.txt_margem_minima_varejo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_margem_minima_varejo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_margem_minima_varejo.Location = New System.Drawing.Point(97, 16)
        Me.txt_margem_minima_varejo.MaxLength = 6
        Me.txt_margem_minima_varejo.Name = "txt_margem_minima_varejo"
        Me.txt_margem_minima_varejo.Size = New System.Drawing.Size(70, 20)
        Me.txt_margem_minima_varejo.TabIndex = 21
        '
        'txt_margem_minima_atacado
        '
        Me.txt_margem_minima_atacado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_margem_minima_atacado.Location = New System.Drawing.Point(235, 16)
        Me.txt_margem_minima_atacado.MaxLength = 6
        Me.txt_margem_minima_atacado.Name = "txt_margem_minima_atacado"
        Me.txt_margem_minima_atacado.Size = New System.Drawing.Size(69, 20)
        Me.txt_margem_minima_atacado.TabIndex = 20
        Me.txt_margem_minima_atacado.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(6, 19)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(37, 13)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "Varejo"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(175, 19)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(54, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Atacado"
        Me.Label21.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(24, 15)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Maior desconto"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(700, 404)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Dados Fiscais/Prox."
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.cmb_porta)
        Me.GroupBox6.Controls.Add(Me.Label84)
        Me.GroupBox6.Controls.Add(Me.cmb_imprimir_no_pdv)
        Me.GroupBox6.Controls.Add(Me.Label83)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(47, 313)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(606, 75)
        Me.GroupBox6.TabIndex = 73
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "PDV"
        '
        'cmb_porta
        '
        Me.cmb_porta.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_porta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_porta.FormattingEnabled = True
        Me.cmb_porta.Items.AddRange(New Object() {"lpt1", "lpt2", "lpt3", "lpt4", "usb1", "usb2", "usb3", "usb4"})
        Me.cmb_porta.Location = New System.Drawing.Point(130, 44)
        Me.cmb_porta.Name = "cmb_porta"
        Me.cmb_porta.Size = New System.Drawing.Size(98, 21)
        Me.cmb_porta.TabIndex = 75
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(11, 43)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(32, 13)
        Me.Label84.TabIndex = 2
        Me.Label84.Text = "Porta"
        '
        'cmb_imprimir_no_pdv
        '
        Me.cmb_imprimir_no_pdv.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_imprimir_no_pdv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_imprimir_no_pdv.FormattingEnabled = True
        Me.cmb_imprimir_no_pdv.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_imprimir_no_pdv.Location = New System.Drawing.Point(130, 17)
        Me.cmb_imprimir_no_pdv.Name = "cmb_imprimir_no_pdv"
        Me.cmb_imprimir_no_pdv.Size = New System.Drawing.Size(98, 21)
        Me.cmb_imprimir_no_pdv.TabIndex = 74
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Black
        Me.Label83.Location = New System.Drawing.Point(11, 17)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(82, 13)
        Me.Label83.TabIndex = 0
        Me.Label83.Text = "Imprimir no PDV"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txt_valor_acrescimo_nota)
        Me.GroupBox4.Controls.Add(Me.Label92)
        Me.GroupBox4.Controls.Add(Me.txt_imposto_acumulado)
        Me.GroupBox4.Controls.Add(Me.Label89)
        Me.GroupBox4.Controls.Add(Me.txt_chave_nfe)
        Me.GroupBox4.Controls.Add(Me.Label59)
        Me.GroupBox4.Controls.Add(Me.txt_marca)
        Me.GroupBox4.Controls.Add(Me.txt_especie)
        Me.GroupBox4.Controls.Add(Me.cmb_crt)
        Me.GroupBox4.Controls.Add(Me.txt_serie)
        Me.GroupBox4.Controls.Add(Me.cmb_imp_cupom_fiscal)
        Me.GroupBox4.Controls.Add(Me.Label49)
        Me.GroupBox4.Controls.Add(Me.Label48)
        Me.GroupBox4.Controls.Add(Me.Label47)
        Me.GroupBox4.Controls.Add(Me.Label46)
        Me.GroupBox4.Controls.Add(Me.Label45)
        Me.GroupBox4.Controls.Add(Me.txt_cod_mod_dcto_fiscal)
        Me.GroupBox4.Controls.Add(Me.Label44)
        Me.GroupBox4.Controls.Add(Me.txt_codigo_municipio)
        Me.GroupBox4.Controls.Add(Me.Label43)
        Me.GroupBox4.Controls.Add(Me.Label42)
        Me.GroupBox4.Controls.Add(Me.txt_aliquota_icms)
        Me.GroupBox4.Controls.Add(Me.Label41)
        Me.GroupBox4.Controls.Add(Me.cmb_optante_simples)
        Me.GroupBox4.Controls.Add(Me.txt_prox_lote)
        Me.GroupBox4.Controls.Add(Me.Label40)
        Me.GroupBox4.Controls.Add(Me.txt_prox_nfe)
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(46, 111)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(608, 197)
        Me.GroupBox4.TabIndex = 58
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Fiscal"
        '
        'txt_valor_acrescimo_nota
        '
        Me.txt_valor_acrescimo_nota.Location = New System.Drawing.Point(502, 135)
        Me.txt_valor_acrescimo_nota.Name = "txt_valor_acrescimo_nota"
        Me.txt_valor_acrescimo_nota.Size = New System.Drawing.Size(100, 20)
        Me.txt_valor_acrescimo_nota.TabIndex = 71
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.Black
        Me.Label92.Location = New System.Drawing.Point(402, 135)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(74, 13)
        Me.Label92.TabIndex = 52
        Me.Label92.Text = "Acrés. Nota %"
        '
        'txt_imposto_acumulado
        '
        Me.txt_imposto_acumulado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_imposto_acumulado.Location = New System.Drawing.Point(540, 39)
        Me.txt_imposto_acumulado.Name = "txt_imposto_acumulado"
        Me.txt_imposto_acumulado.Size = New System.Drawing.Size(62, 20)
        Me.txt_imposto_acumulado.TabIndex = 63
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(415, 42)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(100, 13)
        Me.Label89.TabIndex = 50
        Me.Label89.Text = "Imposto Acumulado"
        '
        'txt_chave_nfe
        '
        Me.txt_chave_nfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_chave_nfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_chave_nfe.Location = New System.Drawing.Point(131, 135)
        Me.txt_chave_nfe.Name = "txt_chave_nfe"
        Me.txt_chave_nfe.Size = New System.Drawing.Size(264, 20)
        Me.txt_chave_nfe.TabIndex = 70
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(7, 129)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(62, 13)
        Me.Label59.TabIndex = 48
        Me.Label59.Text = "Chave NFE"
        '
        'txt_marca
        '
        Me.txt_marca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_marca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_marca.Location = New System.Drawing.Point(297, 109)
        Me.txt_marca.MaxLength = 15
        Me.txt_marca.Name = "txt_marca"
        Me.txt_marca.Size = New System.Drawing.Size(117, 20)
        Me.txt_marca.TabIndex = 69
        '
        'txt_especie
        '
        Me.txt_especie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_especie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_especie.Location = New System.Drawing.Point(131, 109)
        Me.txt_especie.MaxLength = 15
        Me.txt_especie.Name = "txt_especie"
        Me.txt_especie.Size = New System.Drawing.Size(102, 20)
        Me.txt_especie.TabIndex = 68
        '
        'cmb_crt
        '
        Me.cmb_crt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_crt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_crt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_crt.FormattingEnabled = True
        Me.cmb_crt.Items.AddRange(New Object() {"1 - Simples Nacional", "2 - Simples Nacional - Excesso", "3 - Regime Normal"})
        Me.cmb_crt.Location = New System.Drawing.Point(340, 80)
        Me.cmb_crt.MaxLength = 15
        Me.cmb_crt.Name = "cmb_crt"
        Me.cmb_crt.Size = New System.Drawing.Size(147, 21)
        Me.cmb_crt.TabIndex = 67
        '
        'txt_serie
        '
        Me.txt_serie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_serie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_serie.Location = New System.Drawing.Point(226, 83)
        Me.txt_serie.MaxLength = 3
        Me.txt_serie.Name = "txt_serie"
        Me.txt_serie.Size = New System.Drawing.Size(40, 20)
        Me.txt_serie.TabIndex = 66
        '
        'cmb_imp_cupom_fiscal
        '
        Me.cmb_imp_cupom_fiscal.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_imp_cupom_fiscal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_imp_cupom_fiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_imp_cupom_fiscal.FormattingEnabled = True
        Me.cmb_imp_cupom_fiscal.Location = New System.Drawing.Point(131, 161)
        Me.cmb_imp_cupom_fiscal.MaxLength = 26
        Me.cmb_imp_cupom_fiscal.Name = "cmb_imp_cupom_fiscal"
        Me.cmb_imp_cupom_fiscal.Size = New System.Drawing.Size(264, 21)
        Me.cmb_imp_cupom_fiscal.TabIndex = 72
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(7, 157)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(90, 13)
        Me.Label49.TabIndex = 19
        Me.Label49.Text = "Imp.Cupom Fiscal"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(249, 109)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(37, 13)
        Me.Label48.TabIndex = 18
        Me.Label48.Text = "Marca"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(7, 106)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(45, 13)
        Me.Label47.TabIndex = 17
        Me.Label47.Text = "Especie"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(294, 83)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(35, 13)
        Me.Label46.TabIndex = 16
        Me.Label46.Text = "C.R.T"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(184, 83)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(31, 13)
        Me.Label45.TabIndex = 15
        Me.Label45.Text = "Serie"
        '
        'txt_cod_mod_dcto_fiscal
        '
        Me.txt_cod_mod_dcto_fiscal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cod_mod_dcto_fiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cod_mod_dcto_fiscal.Location = New System.Drawing.Point(131, 83)
        Me.txt_cod_mod_dcto_fiscal.MaxLength = 3
        Me.txt_cod_mod_dcto_fiscal.Name = "txt_cod_mod_dcto_fiscal"
        Me.txt_cod_mod_dcto_fiscal.Size = New System.Drawing.Size(40, 20)
        Me.txt_cod_mod_dcto_fiscal.TabIndex = 65
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(6, 83)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(106, 13)
        Me.Label44.TabIndex = 13
        Me.Label44.Text = "Cod.Mod.Dcto.Fiscal"
        '
        'txt_codigo_municipio
        '
        Me.txt_codigo_municipio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_codigo_municipio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_codigo_municipio.Location = New System.Drawing.Point(131, 61)
        Me.txt_codigo_municipio.MaxLength = 10
        Me.txt_codigo_municipio.Name = "txt_codigo_municipio"
        Me.txt_codigo_municipio.Size = New System.Drawing.Size(102, 20)
        Me.txt_codigo_municipio.TabIndex = 64
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(6, 61)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(87, 13)
        Me.Label43.TabIndex = 11
        Me.Label43.Text = "Código municipio"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(393, 41)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(15, 13)
        Me.Label42.TabIndex = 10
        Me.Label42.Text = "%"
        '
        'txt_aliquota_icms
        '
        Me.txt_aliquota_icms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_aliquota_icms.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_aliquota_icms.Location = New System.Drawing.Point(327, 39)
        Me.txt_aliquota_icms.MaxLength = 10
        Me.txt_aliquota_icms.Name = "txt_aliquota_icms"
        Me.txt_aliquota_icms.Size = New System.Drawing.Size(62, 20)
        Me.txt_aliquota_icms.TabIndex = 62
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(235, 42)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(74, 13)
        Me.Label41.TabIndex = 8
        Me.Label41.Text = "Aliquota ICMS"
        '
        'cmb_optante_simples
        '
        Me.cmb_optante_simples.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_optante_simples.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_optante_simples.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_optante_simples.FormattingEnabled = True
        Me.cmb_optante_simples.Items.AddRange(New Object() {"Não", "Sim"})
        Me.cmb_optante_simples.Location = New System.Drawing.Point(131, 38)
        Me.cmb_optante_simples.MaxLength = 3
        Me.cmb_optante_simples.Name = "cmb_optante_simples"
        Me.cmb_optante_simples.Size = New System.Drawing.Size(98, 21)
        Me.cmb_optante_simples.TabIndex = 61
        '
        'txt_prox_lote
        '
        Me.txt_prox_lote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prox_lote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prox_lote.Location = New System.Drawing.Point(407, 16)
        Me.txt_prox_lote.MaxLength = 9
        Me.txt_prox_lote.Name = "txt_prox_lote"
        Me.txt_prox_lote.Size = New System.Drawing.Size(92, 20)
        Me.txt_prox_lote.TabIndex = 60
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(314, 16)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(55, 13)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "Prox. Lote"
        '
        'txt_prox_nfe
        '
        Me.txt_prox_nfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prox_nfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prox_nfe.Location = New System.Drawing.Point(131, 13)
        Me.txt_prox_nfe.MaxLength = 9
        Me.txt_prox_nfe.Name = "txt_prox_nfe"
        Me.txt_prox_nfe.Size = New System.Drawing.Size(94, 20)
        Me.txt_prox_nfe.TabIndex = 59
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(6, 38)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(84, 13)
        Me.Label39.TabIndex = 1
        Me.Label39.Text = "Opt pelo simples"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(6, 16)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(51, 13)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "Prox. Nfe"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmb_autonumeracao_oc)
        Me.GroupBox3.Controls.Add(Me.txt_prox_pos_venda)
        Me.GroupBox3.Controls.Add(Me.Label56)
        Me.GroupBox3.Controls.Add(Me.txt_prox_montagem)
        Me.GroupBox3.Controls.Add(Me.Label55)
        Me.GroupBox3.Controls.Add(Me.txt_prox_oc)
        Me.GroupBox3.Controls.Add(Me.txt_prox_duplicata)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.txt_prox_os)
        Me.GroupBox3.Controls.Add(Me.txt_prox_venda)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.txt_prox_recibo)
        Me.GroupBox3.Controls.Add(Me.txt_prox_fecha_cx)
        Me.GroupBox3.Controls.Add(Me.txt_prox_orcamento)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(46, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(608, 89)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Próximos"
        '
        'cmb_autonumeracao_oc
        '
        Me.cmb_autonumeracao_oc.FormattingEnabled = True
        Me.cmb_autonumeracao_oc.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.cmb_autonumeracao_oc.Location = New System.Drawing.Point(545, 37)
        Me.cmb_autonumeracao_oc.Name = "cmb_autonumeracao_oc"
        Me.cmb_autonumeracao_oc.Size = New System.Drawing.Size(57, 21)
        Me.cmb_autonumeracao_oc.TabIndex = 54
        Me.ToolTip1.SetToolTip(Me.cmb_autonumeracao_oc, "Informe se a ordem de compra será autonumerativa ou não.")
        '
        'txt_prox_pos_venda
        '
        Me.txt_prox_pos_venda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prox_pos_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prox_pos_venda.ForeColor = System.Drawing.Color.Black
        Me.txt_prox_pos_venda.Location = New System.Drawing.Point(438, 57)
        Me.txt_prox_pos_venda.Name = "txt_prox_pos_venda"
        Me.txt_prox_pos_venda.Size = New System.Drawing.Size(100, 20)
        Me.txt_prox_pos_venda.TabIndex = 57
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(362, 60)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(58, 13)
        Me.Label56.TabIndex = 39
        Me.Label56.Text = "Pós venda"
        '
        'txt_prox_montagem
        '
        Me.txt_prox_montagem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prox_montagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prox_montagem.ForeColor = System.Drawing.Color.Black
        Me.txt_prox_montagem.Location = New System.Drawing.Point(248, 59)
        Me.txt_prox_montagem.Name = "txt_prox_montagem"
        Me.txt_prox_montagem.Size = New System.Drawing.Size(100, 20)
        Me.txt_prox_montagem.TabIndex = 56
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(177, 60)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(57, 13)
        Me.Label55.TabIndex = 37
        Me.Label55.Text = "Montagem"
        '
        'txt_prox_oc
        '
        Me.txt_prox_oc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prox_oc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prox_oc.ForeColor = System.Drawing.Color.Black
        Me.txt_prox_oc.Location = New System.Drawing.Point(438, 37)
        Me.txt_prox_oc.MaxLength = 9
        Me.txt_prox_oc.Name = "txt_prox_oc"
        Me.txt_prox_oc.Size = New System.Drawing.Size(100, 20)
        Me.txt_prox_oc.TabIndex = 53
        '
        'txt_prox_duplicata
        '
        Me.txt_prox_duplicata.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prox_duplicata.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prox_duplicata.ForeColor = System.Drawing.Color.Black
        Me.txt_prox_duplicata.Location = New System.Drawing.Point(438, 15)
        Me.txt_prox_duplicata.MaxLength = 9
        Me.txt_prox_duplicata.Name = "txt_prox_duplicata"
        Me.txt_prox_duplicata.Size = New System.Drawing.Size(100, 20)
        Me.txt_prox_duplicata.TabIndex = 50
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(362, 38)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(24, 13)
        Me.Label37.TabIndex = 11
        Me.Label37.Text = "O.c"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(362, 16)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(52, 13)
        Me.Label36.TabIndex = 10
        Me.Label36.Text = "Duplicata"
        '
        'txt_prox_os
        '
        Me.txt_prox_os.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prox_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prox_os.ForeColor = System.Drawing.Color.Black
        Me.txt_prox_os.Location = New System.Drawing.Point(248, 38)
        Me.txt_prox_os.MaxLength = 9
        Me.txt_prox_os.Name = "txt_prox_os"
        Me.txt_prox_os.Size = New System.Drawing.Size(100, 20)
        Me.txt_prox_os.TabIndex = 52
        '
        'txt_prox_venda
        '
        Me.txt_prox_venda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prox_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prox_venda.ForeColor = System.Drawing.Color.Black
        Me.txt_prox_venda.Location = New System.Drawing.Point(248, 16)
        Me.txt_prox_venda.MaxLength = 9
        Me.txt_prox_venda.Name = "txt_prox_venda"
        Me.txt_prox_venda.Size = New System.Drawing.Size(100, 20)
        Me.txt_prox_venda.TabIndex = 49
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(177, 38)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(26, 13)
        Me.Label35.TabIndex = 7
        Me.Label35.Text = "O.s."
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(177, 16)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(38, 13)
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "Venda"
        '
        'txt_prox_recibo
        '
        Me.txt_prox_recibo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prox_recibo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prox_recibo.ForeColor = System.Drawing.Color.Black
        Me.txt_prox_recibo.Location = New System.Drawing.Point(71, 60)
        Me.txt_prox_recibo.MaxLength = 9
        Me.txt_prox_recibo.Name = "txt_prox_recibo"
        Me.txt_prox_recibo.Size = New System.Drawing.Size(100, 20)
        Me.txt_prox_recibo.TabIndex = 55
        '
        'txt_prox_fecha_cx
        '
        Me.txt_prox_fecha_cx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prox_fecha_cx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prox_fecha_cx.ForeColor = System.Drawing.Color.Black
        Me.txt_prox_fecha_cx.Location = New System.Drawing.Point(71, 38)
        Me.txt_prox_fecha_cx.MaxLength = 9
        Me.txt_prox_fecha_cx.Name = "txt_prox_fecha_cx"
        Me.txt_prox_fecha_cx.Size = New System.Drawing.Size(100, 20)
        Me.txt_prox_fecha_cx.TabIndex = 51
        '
        'txt_prox_orcamento
        '
        Me.txt_prox_orcamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prox_orcamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prox_orcamento.ForeColor = System.Drawing.Color.Black
        Me.txt_prox_orcamento.Location = New System.Drawing.Point(71, 16)
        Me.txt_prox_orcamento.MaxLength = 9
        Me.txt_prox_orcamento.Name = "txt_prox_orcamento"
        Me.txt_prox_orcamento.Size = New System.Drawing.Size(100, 20)
        Me.txt_prox_orcamento.TabIndex = 48
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(6, 60)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(41, 13)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "Recibo"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(6, 38)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(54, 13)
        Me.Label32.TabIndex = 1
        Me.Label32.Text = "Fecha cx."
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(6, 16)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(59, 13)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Orçamento"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.bt_enviar_quantidade_sms)
        Me.TabPage4.Controls.Add(Me.grp_sms)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(700, 404)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Envio de SMS"
        '
        'bt_enviar_quantidade_sms
        '
        Me.bt_enviar_quantidade_sms.Location = New System.Drawing.Point(558, 355)
        Me.bt_enviar_quantidade_sms.Name = "bt_enviar_quantidade_sms"
        Me.bt_enviar_quantidade_sms.Size = New System.Drawing.Size(137, 46)
        Me.bt_enviar_quantidade_sms.TabIndex = 1
        Me.bt_enviar_quantidade_sms.Text = "Enviar fechamento"
        Me.bt_enviar_quantidade_sms.UseVisualStyleBackColor = True
        '
        'grp_sms
        '
        Me.grp_sms.Controls.Add(Me.cmb_entrega_mercadoria_sms)
        Me.grp_sms.Controls.Add(Me.Label73)
        Me.grp_sms.Controls.Add(Me.cmb_termino_montagem_sms)
        Me.grp_sms.Controls.Add(Me.Label72)
        Me.grp_sms.Controls.Add(Me.cmb_inicio_montagem_sms)
        Me.grp_sms.Controls.Add(Me.Label71)
        Me.grp_sms.Controls.Add(Me.cmb_venda_cliente_sms)
        Me.grp_sms.Controls.Add(Me.Label70)
        Me.grp_sms.Controls.Add(Me.cmb_venda_sms)
        Me.grp_sms.Controls.Add(Me.Label69)
        Me.grp_sms.Controls.Add(Me.txt_quantidade_sms)
        Me.grp_sms.Controls.Add(Me.Label68)
        Me.grp_sms.Controls.Add(Me.cmb_usar_sms)
        Me.grp_sms.Controls.Add(Me.Label67)
        Me.grp_sms.Controls.Add(Me.txt_destino_2_sms)
        Me.grp_sms.Controls.Add(Me.Label66)
        Me.grp_sms.Controls.Add(Me.txt_destino_1_sms)
        Me.grp_sms.Controls.Add(Me.Label65)
        Me.grp_sms.Controls.Add(Me.txt_identificacao_origem_sms)
        Me.grp_sms.Controls.Add(Me.Label64)
        Me.grp_sms.Enabled = False
        Me.grp_sms.ForeColor = System.Drawing.Color.Black
        Me.grp_sms.Location = New System.Drawing.Point(9, 8)
        Me.grp_sms.Name = "grp_sms"
        Me.grp_sms.Size = New System.Drawing.Size(688, 341)
        Me.grp_sms.TabIndex = 0
        Me.grp_sms.TabStop = False
        Me.grp_sms.Text = "Envio de SMS"
        '
        'cmb_entrega_mercadoria_sms
        '
        Me.cmb_entrega_mercadoria_sms.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_entrega_mercadoria_sms.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_entrega_mercadoria_sms.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_entrega_mercadoria_sms.FormattingEnabled = True
        Me.cmb_entrega_mercadoria_sms.Items.AddRange(New Object() {"", "Sim", "Não"})
        Me.cmb_entrega_mercadoria_sms.Location = New System.Drawing.Point(214, 190)
        Me.cmb_entrega_mercadoria_sms.Name = "cmb_entrega_mercadoria_sms"
        Me.cmb_entrega_mercadoria_sms.Size = New System.Drawing.Size(87, 21)
        Me.cmb_entrega_mercadoria_sms.TabIndex = 82
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(7, 190)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(139, 13)
        Me.Label73.TabIndex = 19
        Me.Label73.Text = "SMS entrega de mercadoria"
        '
        'cmb_termino_montagem_sms
        '
        Me.cmb_termino_montagem_sms.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_termino_montagem_sms.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_termino_montagem_sms.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_termino_montagem_sms.FormattingEnabled = True
        Me.cmb_termino_montagem_sms.Items.AddRange(New Object() {"", "Sim", "Não"})
        Me.cmb_termino_montagem_sms.Location = New System.Drawing.Point(214, 243)
        Me.cmb_termino_montagem_sms.Name = "cmb_termino_montagem_sms"
        Me.cmb_termino_montagem_sms.Size = New System.Drawing.Size(87, 21)
        Me.cmb_termino_montagem_sms.TabIndex = 84
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(7, 244)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(134, 13)
        Me.Label72.TabIndex = 17
        Me.Label72.Text = "SMS termino de montagem"
        '
        'cmb_inicio_montagem_sms
        '
        Me.cmb_inicio_montagem_sms.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_inicio_montagem_sms.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_inicio_montagem_sms.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_inicio_montagem_sms.FormattingEnabled = True
        Me.cmb_inicio_montagem_sms.Items.AddRange(New Object() {"", "Sim", "Não"})
        Me.cmb_inicio_montagem_sms.Location = New System.Drawing.Point(214, 214)
        Me.cmb_inicio_montagem_sms.Name = "cmb_inicio_montagem_sms"
        Me.cmb_inicio_montagem_sms.Size = New System.Drawing.Size(87, 21)
        Me.cmb_inicio_montagem_sms.TabIndex = 83
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(7, 217)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(110, 13)
        Me.Label71.TabIndex = 15
        Me.Label71.Text = "SMS Inicio montagem"
        '
        'cmb_venda_cliente_sms
        '
        Me.cmb_venda_cliente_sms.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_venda_cliente_sms.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_venda_cliente_sms.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_venda_cliente_sms.FormattingEnabled = True
        Me.cmb_venda_cliente_sms.Items.AddRange(New Object() {"", "Sim", "Não"})
        Me.cmb_venda_cliente_sms.Location = New System.Drawing.Point(214, 162)
        Me.cmb_venda_cliente_sms.Name = "cmb_venda_cliente_sms"
        Me.cmb_venda_cliente_sms.Size = New System.Drawing.Size(87, 21)
        Me.cmb_venda_cliente_sms.TabIndex = 81
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(6, 163)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(99, 13)
        Me.Label70.TabIndex = 12
        Me.Label70.Text = "SMS Venda Cliente"
        '
        'cmb_venda_sms
        '
        Me.cmb_venda_sms.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_venda_sms.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_venda_sms.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_venda_sms.FormattingEnabled = True
        Me.cmb_venda_sms.Items.AddRange(New Object() {"", "Sim", "Não"})
        Me.cmb_venda_sms.Location = New System.Drawing.Point(214, 134)
        Me.cmb_venda_sms.Name = "cmb_venda_sms"
        Me.cmb_venda_sms.Size = New System.Drawing.Size(87, 21)
        Me.cmb_venda_sms.TabIndex = 80
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(6, 135)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(119, 13)
        Me.Label69.TabIndex = 10
        Me.Label69.Text = "SMS Venda proprietário"
        '
        'txt_quantidade_sms
        '
        Me.txt_quantidade_sms.Location = New System.Drawing.Point(215, 270)
        Me.txt_quantidade_sms.Name = "txt_quantidade_sms"
        Me.txt_quantidade_sms.Size = New System.Drawing.Size(86, 20)
        Me.txt_quantidade_sms.TabIndex = 9
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(7, 270)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(103, 13)
        Me.Label68.TabIndex = 8
        Me.Label68.Text = "Quantidade de SMS"
        '
        'cmb_usar_sms
        '
        Me.cmb_usar_sms.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_usar_sms.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_usar_sms.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_usar_sms.FormattingEnabled = True
        Me.cmb_usar_sms.Items.AddRange(New Object() {"", "Sim", "Não"})
        Me.cmb_usar_sms.Location = New System.Drawing.Point(214, 105)
        Me.cmb_usar_sms.Name = "cmb_usar_sms"
        Me.cmb_usar_sms.Size = New System.Drawing.Size(87, 21)
        Me.cmb_usar_sms.TabIndex = 79
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(6, 105)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(55, 13)
        Me.Label67.TabIndex = 6
        Me.Label67.Text = "Usar SMS"
        '
        'txt_destino_2_sms
        '
        Me.txt_destino_2_sms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_destino_2_sms.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_destino_2_sms.Location = New System.Drawing.Point(214, 75)
        Me.txt_destino_2_sms.Name = "txt_destino_2_sms"
        Me.txt_destino_2_sms.Size = New System.Drawing.Size(163, 20)
        Me.txt_destino_2_sms.TabIndex = 78
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(6, 76)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(95, 13)
        Me.Label66.TabIndex = 4
        Me.Label66.Text = "Telefone destino 2"
        '
        'txt_destino_1_sms
        '
        Me.txt_destino_1_sms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_destino_1_sms.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_destino_1_sms.Location = New System.Drawing.Point(214, 46)
        Me.txt_destino_1_sms.Name = "txt_destino_1_sms"
        Me.txt_destino_1_sms.Size = New System.Drawing.Size(163, 20)
        Me.txt_destino_1_sms.TabIndex = 77
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(6, 47)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(95, 13)
        Me.Label65.TabIndex = 2
        Me.Label65.Text = "Telefone destino 1"
        '
        'txt_identificacao_origem_sms
        '
        Me.txt_identificacao_origem_sms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_identificacao_origem_sms.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_identificacao_origem_sms.Location = New System.Drawing.Point(214, 19)
        Me.txt_identificacao_origem_sms.Name = "txt_identificacao_origem_sms"
        Me.txt_identificacao_origem_sms.Size = New System.Drawing.Size(163, 20)
        Me.txt_identificacao_origem_sms.TabIndex = 76
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(7, 20)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(158, 13)
        Me.Label64.TabIndex = 0
        Me.Label64.Text = "Identificação de origem do SMS"
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.White
        Me.TabPage5.Controls.Add(Me.txt_prazo_entrega_futura)
        Me.TabPage5.Controls.Add(Me.Label98)
        Me.TabPage5.Controls.Add(Me.txt_programacao_montagem)
        Me.TabPage5.Controls.Add(Me.txt_programacao_entrega)
        Me.TabPage5.Controls.Add(Me.txt_chegada_mercadoria)
        Me.TabPage5.Controls.Add(Me.txt_implantacao_pedido)
        Me.TabPage5.Controls.Add(Me.txt_revisao_projeto)
        Me.TabPage5.Controls.Add(Me.txt_liberacao_financeira)
        Me.TabPage5.Controls.Add(Me.txt_conferencia_medida)
        Me.TabPage5.Controls.Add(Me.Label80)
        Me.TabPage5.Controls.Add(Me.Label79)
        Me.TabPage5.Controls.Add(Me.Label78)
        Me.TabPage5.Controls.Add(Me.Label77)
        Me.TabPage5.Controls.Add(Me.Label76)
        Me.TabPage5.Controls.Add(Me.Label75)
        Me.TabPage5.Controls.Add(Me.Label74)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(700, 404)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Prazos para acompanhamento"
        '
        'txt_prazo_entrega_futura
        '
        Me.txt_prazo_entrega_futura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prazo_entrega_futura.Location = New System.Drawing.Point(365, 299)
        Me.txt_prazo_entrega_futura.Name = "txt_prazo_entrega_futura"
        Me.txt_prazo_entrega_futura.Size = New System.Drawing.Size(100, 20)
        Me.txt_prazo_entrega_futura.TabIndex = 15
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(196, 299)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(127, 13)
        Me.Label98.TabIndex = 14
        Me.Label98.Text = "Prazo para entrega futura"
        '
        'txt_programacao_montagem
        '
        Me.txt_programacao_montagem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_programacao_montagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_programacao_montagem.Location = New System.Drawing.Point(365, 270)
        Me.txt_programacao_montagem.MaxLength = 3
        Me.txt_programacao_montagem.Name = "txt_programacao_montagem"
        Me.txt_programacao_montagem.Size = New System.Drawing.Size(100, 20)
        Me.txt_programacao_montagem.TabIndex = 13
        '
        'txt_programacao_entrega
        '
        Me.txt_programacao_entrega.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_programacao_entrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_programacao_entrega.Location = New System.Drawing.Point(365, 244)
        Me.txt_programacao_entrega.MaxLength = 3
        Me.txt_programacao_entrega.Name = "txt_programacao_entrega"
        Me.txt_programacao_entrega.Size = New System.Drawing.Size(100, 20)
        Me.txt_programacao_entrega.TabIndex = 12
        '
        'txt_chegada_mercadoria
        '
        Me.txt_chegada_mercadoria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_chegada_mercadoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_chegada_mercadoria.Location = New System.Drawing.Point(365, 218)
        Me.txt_chegada_mercadoria.MaxLength = 3
        Me.txt_chegada_mercadoria.Name = "txt_chegada_mercadoria"
        Me.txt_chegada_mercadoria.Size = New System.Drawing.Size(100, 20)
        Me.txt_chegada_mercadoria.TabIndex = 11
        '
        'txt_implantacao_pedido
        '
        Me.txt_implantacao_pedido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_implantacao_pedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_implantacao_pedido.Location = New System.Drawing.Point(365, 192)
        Me.txt_implantacao_pedido.MaxLength = 3
        Me.txt_implantacao_pedido.Name = "txt_implantacao_pedido"
        Me.txt_implantacao_pedido.Size = New System.Drawing.Size(100, 20)
        Me.txt_implantacao_pedido.TabIndex = 10
        '
        'txt_revisao_projeto
        '
        Me.txt_revisao_projeto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_revisao_projeto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_revisao_projeto.Location = New System.Drawing.Point(365, 165)
        Me.txt_revisao_projeto.MaxLength = 3
        Me.txt_revisao_projeto.Name = "txt_revisao_projeto"
        Me.txt_revisao_projeto.Size = New System.Drawing.Size(100, 20)
        Me.txt_revisao_projeto.TabIndex = 9
        '
        'txt_liberacao_financeira
        '
        Me.txt_liberacao_financeira.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_liberacao_financeira.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_liberacao_financeira.Location = New System.Drawing.Point(365, 138)
        Me.txt_liberacao_financeira.MaxLength = 3
        Me.txt_liberacao_financeira.Name = "txt_liberacao_financeira"
        Me.txt_liberacao_financeira.Size = New System.Drawing.Size(100, 20)
        Me.txt_liberacao_financeira.TabIndex = 8
        '
        'txt_conferencia_medida
        '
        Me.txt_conferencia_medida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_conferencia_medida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_conferencia_medida.Location = New System.Drawing.Point(365, 111)
        Me.txt_conferencia_medida.MaxLength = 3
        Me.txt_conferencia_medida.Name = "txt_conferencia_medida"
        Me.txt_conferencia_medida.Size = New System.Drawing.Size(100, 20)
        Me.txt_conferencia_medida.TabIndex = 7
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(196, 270)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(137, 13)
        Me.Label80.TabIndex = 6
        Me.Label80.Text = "Programação de montagem"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(196, 244)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(124, 13)
        Me.Label79.TabIndex = 5
        Me.Label79.Text = "Programação de entrega"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(196, 218)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(120, 13)
        Me.Label78.TabIndex = 4
        Me.Label78.Text = "Chegada da mercadoria"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(196, 192)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(115, 13)
        Me.Label77.TabIndex = 3
        Me.Label77.Text = "Implantação do pedido"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(196, 165)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(96, 13)
        Me.Label76.TabIndex = 2
        Me.Label76.Text = "Revisão do projeto"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(196, 138)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(103, 13)
        Me.Label75.TabIndex = 1
        Me.Label75.Text = "Liberação financeira"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(196, 111)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(101, 13)
        Me.Label74.TabIndex = 0
        Me.Label74.Text = "Conferencia medida"
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.White
        Me.TabPage6.Controls.Add(Me.Label108)
        Me.TabPage6.Controls.Add(Me.Label107)
        Me.TabPage6.Controls.Add(Me.Label106)
        Me.TabPage6.Controls.Add(Me.txt_taxa_promob_90)
        Me.TabPage6.Controls.Add(Me.txt_taxa_promob_60)
        Me.TabPage6.Controls.Add(Me.txt_taxa_promob_30)
        Me.TabPage6.Controls.Add(Me.Label105)
        Me.TabPage6.Controls.Add(Me.Panel1)
        Me.TabPage6.Controls.Add(Me.txt_comissao_montador)
        Me.TabPage6.Controls.Add(Me.Label88)
        Me.TabPage6.Controls.Add(Me.GroupBox5)
        Me.TabPage6.Controls.Add(Me.txt_percentual_vale_funcionario)
        Me.TabPage6.Controls.Add(Me.Label81)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(700, 404)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Diversos"
        '
        'txt_taxa_promob_30
        '
        Me.txt_taxa_promob_30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_taxa_promob_30.Location = New System.Drawing.Point(330, 375)
        Me.txt_taxa_promob_30.Name = "txt_taxa_promob_30"
        Me.txt_taxa_promob_30.Size = New System.Drawing.Size(78, 20)
        Me.txt_taxa_promob_30.TabIndex = 7
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(22, 378)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(279, 13)
        Me.Label105.TabIndex = 6
        Me.Label105.Text = "Taxa Promob para simulação de financiamento  "
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.txt_medida_fc)
        Me.Panel1.Controls.Add(Me.txt_medida_dc)
        Me.Panel1.Controls.Add(Me.txt_aditivo_consumo)
        Me.Panel1.Controls.Add(Me.txt_valor_combustivel)
        Me.Panel1.Controls.Add(Me.txt_media_consumo)
        Me.Panel1.Controls.Add(Me.Label97)
        Me.Panel1.Controls.Add(Me.Label96)
        Me.Panel1.Controls.Add(Me.Label95)
        Me.Panel1.Controls.Add(Me.Label94)
        Me.Panel1.Controls.Add(Me.Label93)
        Me.Panel1.Location = New System.Drawing.Point(25, 180)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(382, 183)
        Me.Panel1.TabIndex = 5
        '
        'txt_medida_fc
        '
        Me.txt_medida_fc.Location = New System.Drawing.Point(228, 141)
        Me.txt_medida_fc.Name = "txt_medida_fc"
        Me.txt_medida_fc.Size = New System.Drawing.Size(100, 20)
        Me.txt_medida_fc.TabIndex = 9
        Me.txt_medida_fc.Text = "0,00"
        '
        'txt_medida_dc
        '
        Me.txt_medida_dc.Location = New System.Drawing.Point(228, 109)
        Me.txt_medida_dc.Name = "txt_medida_dc"
        Me.txt_medida_dc.Size = New System.Drawing.Size(100, 20)
        Me.txt_medida_dc.TabIndex = 8
        Me.txt_medida_dc.Text = "0,00"
        '
        'txt_aditivo_consumo
        '
        Me.txt_aditivo_consumo.Location = New System.Drawing.Point(228, 80)
        Me.txt_aditivo_consumo.Name = "txt_aditivo_consumo"
        Me.txt_aditivo_consumo.Size = New System.Drawing.Size(100, 20)
        Me.txt_aditivo_consumo.TabIndex = 7
        Me.txt_aditivo_consumo.Text = "0,00"
        '
        'txt_valor_combustivel
        '
        Me.txt_valor_combustivel.Location = New System.Drawing.Point(228, 51)
        Me.txt_valor_combustivel.Name = "txt_valor_combustivel"
        Me.txt_valor_combustivel.Size = New System.Drawing.Size(100, 20)
        Me.txt_valor_combustivel.TabIndex = 6
        Me.txt_valor_combustivel.Text = "0,00"
        '
        'txt_media_consumo
        '
        Me.txt_media_consumo.Location = New System.Drawing.Point(228, 20)
        Me.txt_media_consumo.Name = "txt_media_consumo"
        Me.txt_media_consumo.Size = New System.Drawing.Size(100, 20)
        Me.txt_media_consumo.TabIndex = 5
        Me.txt_media_consumo.Text = "0,00"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(46, 141)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(139, 13)
        Me.Label97.TabIndex = 4
        Me.Label97.Text = "Valor medida fora da cidade"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(46, 109)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(103, 13)
        Me.Label96.TabIndex = 3
        Me.Label96.Text = "Valor medida cidade"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(46, 80)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(86, 13)
        Me.Label95.TabIndex = 2
        Me.Label95.Text = "Aditivo Consumo"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(46, 51)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(93, 13)
        Me.Label94.TabIndex = 1
        Me.Label94.Text = "Valor Combustível"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(46, 20)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(146, 13)
        Me.Label93.TabIndex = 0
        Me.Label93.Text = "Média de Consumo ( KM / L )"
        '
        'txt_comissao_montador
        '
        Me.txt_comissao_montador.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_comissao_montador.Location = New System.Drawing.Point(308, 143)
        Me.txt_comissao_montador.Name = "txt_comissao_montador"
        Me.txt_comissao_montador.Size = New System.Drawing.Size(100, 20)
        Me.txt_comissao_montador.TabIndex = 4
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(20, 143)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(226, 13)
        Me.Label88.TabIndex = 3
        Me.Label88.Text = "Percentual médio de comissão montador em %"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TXT_PORTA)
        Me.GroupBox5.Controls.Add(Me.TXT_SMTP_EMPRESA)
        Me.GroupBox5.Controls.Add(Me.Label87)
        Me.GroupBox5.Controls.Add(Me.Label86)
        Me.GroupBox5.Location = New System.Drawing.Point(20, 45)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(388, 87)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Configuração de email"
        '
        'TXT_PORTA
        '
        Me.TXT_PORTA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_PORTA.Location = New System.Drawing.Point(68, 47)
        Me.TXT_PORTA.MaxLength = 10
        Me.TXT_PORTA.Name = "TXT_PORTA"
        Me.TXT_PORTA.Size = New System.Drawing.Size(100, 20)
        Me.TXT_PORTA.TabIndex = 3
        '
        'TXT_SMTP_EMPRESA
        '
        Me.TXT_SMTP_EMPRESA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_SMTP_EMPRESA.Location = New System.Drawing.Point(68, 20)
        Me.TXT_SMTP_EMPRESA.MaxLength = 50
        Me.TXT_SMTP_EMPRESA.Name = "TXT_SMTP_EMPRESA"
        Me.TXT_SMTP_EMPRESA.Size = New System.Drawing.Size(291, 20)
        Me.TXT_SMTP_EMPRESA.TabIndex = 2
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(10, 46)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(32, 13)
        Me.Label87.TabIndex = 1
        Me.Label87.Text = "Porta"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(7, 20)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(37, 13)
        Me.Label86.TabIndex = 0
        Me.Label86.Text = "SMTP"
        '
        'txt_percentual_vale_funcionario
        '
        Me.txt_percentual_vale_funcionario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_percentual_vale_funcionario.Location = New System.Drawing.Point(308, 19)
        Me.txt_percentual_vale_funcionario.Name = "txt_percentual_vale_funcionario"
        Me.txt_percentual_vale_funcionario.Size = New System.Drawing.Size(100, 20)
        Me.txt_percentual_vale_funcionario.TabIndex = 1
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(16, 19)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(227, 13)
        Me.Label81.TabIndex = 0
        Me.Label81.Text = "Percentual para calculo de vale de funcionário"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.txt_contrato_banco)
        Me.TabPage7.Controls.Add(Me.Label100)
        Me.TabPage7.Controls.Add(Me.Label99)
        Me.TabPage7.Controls.Add(Me.txt_contrato)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(700, 404)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Contrato"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'txt_contrato_banco
        '
        Me.txt_contrato_banco.Location = New System.Drawing.Point(10, 233)
        Me.txt_contrato_banco.Multiline = True
        Me.txt_contrato_banco.Name = "txt_contrato_banco"
        Me.txt_contrato_banco.Size = New System.Drawing.Size(684, 165)
        Me.txt_contrato_banco.TabIndex = 3
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(10, 217)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(95, 13)
        Me.Label100.TabIndex = 2
        Me.Label100.Text = "Contrato Banco"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(10, 7)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(107, 13)
        Me.Label99.TabIndex = 1
        Me.Label99.Text = "Contrato Empresa"
        '
        'txt_contrato
        '
        Me.txt_contrato.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_contrato.Location = New System.Drawing.Point(10, 28)
        Me.txt_contrato.Multiline = True
        Me.txt_contrato.Name = "txt_contrato"
        Me.txt_contrato.Size = New System.Drawing.Size(684, 186)
        Me.txt_contrato.TabIndex = 0
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Button1)
        Me.TabPage8.Controls.Add(Me.bt_excluir)
        Me.TabPage8.Controls.Add(Me.dbg_feriados)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(700, 404)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Feriados"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Image = My.Resources.Resources.bt_ok
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(38, 346)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(312, 45)
        Me.Button1.TabIndex = 49
        Me.Button1.Text = "Salvar Feriados"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'bt_excluir
        '
        Me.bt_excluir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_excluir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_excluir.ForeColor = System.Drawing.Color.Black
        Me.bt_excluir.Image = My.Resources.Resources.bt_excluir
        Me.bt_excluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_excluir.Location = New System.Drawing.Point(356, 346)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(307, 45)
        Me.bt_excluir.TabIndex = 16
        Me.bt_excluir.Text = "Excluir todos os feriados [F3]"
        Me.bt_excluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_excluir.UseVisualStyleBackColor = True
        '
        'dbg_feriados
        '
        Me.dbg_feriados.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbg_feriados.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dbg_feriados.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_feriados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_feriados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataFeriado, Me.MotivoFeriado})
        Me.dbg_feriados.Location = New System.Drawing.Point(38, 38)
        Me.dbg_feriados.Name = "dbg_feriados"
        Me.dbg_feriados.Size = New System.Drawing.Size(625, 302)
        Me.dbg_feriados.TabIndex = 3
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataFeriado.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataFeriado.HeaderText = "Data Feriado"
        Me.DataFeriado.Name = "DataFeriado"
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MotivoFeriado.DefaultCellStyle = DataGridViewCellStyle2
        Me.MotivoFeriado.HeaderText = "MotivoFeriado"
        Me.MotivoFeriado.Name = "MotivoFeriado"
        Me.MotivoFeriado.Width = 480
        '
        'bt_ferramentas
        '
        Me.bt_ferramentas.BackColor = System.Drawing.Color.SlateGray
        Me.bt_ferramentas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_ferramentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_ferramentas.ForeColor = System.Drawing.Color.White
        Me.bt_ferramentas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_ferramentas.Location = New System.Drawing.Point(12, 109)
        Me.bt_ferramentas.Name = "bt_ferramentas"
        Me.bt_ferramentas.Size = New System.Drawing.Size(135, 45)
        Me.bt_ferramentas.TabIndex = 21
        Me.bt_ferramentas.Text = "Atualizar Tabelas"
        Me.bt_ferramentas.UseVisualStyleBackColor = False
        '
        'grp_senha
        '
        Me.grp_senha.BackColor = System.Drawing.Color.Silver
        Me.grp_senha.Controls.Add(Me.Label90)
        Me.grp_senha.Controls.Add(Me.txt_senha)
        Me.grp_senha.Location = New System.Drawing.Point(156, 448)
        Me.grp_senha.Name = "grp_senha"
        Me.grp_senha.Size = New System.Drawing.Size(708, 46)
        Me.grp_senha.TabIndex = 55
        Me.grp_senha.Visible = False
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(143, 17)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(201, 13)
        Me.Label90.TabIndex = 1
        Me.Label90.Text = "Informe a senha e clique em desbloquear"
        '
        'txt_senha
        '
        Me.txt_senha.BackColor = System.Drawing.Color.Black
        Me.txt_senha.ForeColor = System.Drawing.Color.Black
        Me.txt_senha.Location = New System.Drawing.Point(367, 14)
        Me.txt_senha.Name = "txt_senha"
        Me.txt_senha.PasswordChar = Global.Microsoft.VisualBasic.ChrW(120)
        Me.txt_senha.Size = New System.Drawing.Size(137, 20)
        Me.txt_senha.TabIndex = 0
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(12, 158)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 52
        Me.bt_sair.Text = "Sair "
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'bt_desbloquear
        '
        Me.bt_desbloquear.BackColor = System.Drawing.Color.SlateGray
        Me.bt_desbloquear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_desbloquear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_desbloquear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_desbloquear.ForeColor = System.Drawing.Color.White
        Me.bt_desbloquear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_desbloquear.Location = New System.Drawing.Point(12, 61)
        Me.bt_desbloquear.Name = "bt_desbloquear"
        Me.bt_desbloquear.Size = New System.Drawing.Size(135, 45)
        Me.bt_desbloquear.TabIndex = 53
        Me.bt_desbloquear.Text = "Desbloquear"
        Me.bt_desbloquear.UseVisualStyleBackColor = False
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.White
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(12, 12)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(135, 45)
        Me.bt_salvar.TabIndex = 48
        Me.bt_salvar.Text = "Salvar"
        Me.bt_salvar.UseVisualStyleBackColor = False
        '
        'txt_taxa_promob_60
        '
        Me.txt_taxa_promob_60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_taxa_promob_60.Location = New System.Drawing.Point(442, 375)
        Me.txt_taxa_promob_60.Name = "txt_taxa_promob_60"
        Me.txt_taxa_promob_60.Size = New System.Drawing.Size(78, 20)
        Me.txt_taxa_promob_60.TabIndex = 8
        '
        'txt_taxa_promob_90
        '
        Me.txt_taxa_promob_90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_taxa_promob_90.Location = New System.Drawing.Point(578, 375)
        Me.txt_taxa_promob_90.Name = "txt_taxa_promob_90"
        Me.txt_taxa_promob_90.Size = New System.Drawing.Size(78, 20)
        Me.txt_taxa_promob_90.TabIndex = 9
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(306, 378)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(21, 13)
        Me.Label106.TabIndex = 10
        Me.Label106.Text = "30"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(418, 378)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(21, 13)
        Me.Label107.TabIndex = 11
        Me.Label107.Text = "60"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(553, 378)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(21, 13)
        Me.Label108.TabIndex = 12
        Me.Label108.Text = "90"
        '
        'frm_cad_empresa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(879, 512)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.bt_ferramentas)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.grp_senha)
        Me.Controls.Add(Me.bt_desbloquear)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_cad_empresa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Cadastro e Manutenção de Empresa."
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.grp_dados_empresa.ResumeLayout(False)
        Me.grp_dados_empresa.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.grp_sms.ResumeLayout(False)
        Me.grp_sms.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        CType(Me.dbg_feriados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_senha.ResumeLayout(False)
        Me.grp_senha.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
