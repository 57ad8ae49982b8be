Partial Class frm_cad_cliente
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tab_dados = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.cmb_status_cliente = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txt_ponto_referencia = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.bt_importar = New System.Windows.Forms.Button()
        Me.txt_id_condominio = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.cmb_condominio = New System.Windows.Forms.ComboBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.txt_nextel = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.lbl_codigo_uf = New System.Windows.Forms.Label()
        Me.lbl_codigo_pais = New System.Windows.Forms.Label()
        Me.txt_observacao = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txt_email_nfe = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txt_cod_municipio = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txt_nome_fantasia = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txt_site = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txt_email = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmb_estado_civil = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txt_celular = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txt_contato = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt_fax = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txt_telefone_2 = New System.Windows.Forms.TextBox()
        Me.txt_telefone_1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.dt_data_nascimento = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_ie_rg = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_cep = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmb_cidade = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmb_uf = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmb_pais = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_numero = New System.Windows.Forms.TextBox()
        Me.txt_bairro = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_endereco = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txt_complemento = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_razao_social = New System.Windows.Forms.TextBox()
        Me.txt_cnpj = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dt_data_cadastro = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_id_cliente = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmb_cidade_cobranca = New System.Windows.Forms.ComboBox()
        Me.txt_valor_aberto = New System.Windows.Forms.TextBox()
        Me.txt_limite_cobranca = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cmb_condicao_pagamento_cobranca = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cmb_forma_pagamento_cobranca = New System.Windows.Forms.ComboBox()
        Me.txt_forma_pagamento_cobranca = New System.Windows.Forms.TextBox()
        Me.txt_condicao_pagamento_cobranca = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txt_cep_cobranca = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.cmb_uf_cobranca = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cmb_pais_cobranca = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txt_bairro_cobranca = New System.Windows.Forms.TextBox()
        Me.txt_numero_cobranca = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txt_endereco_cobranca = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.txt_outras_rendas = New System.Windows.Forms.TextBox()
        Me.txt_renda_principal = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txt_tempo_servico_profissional = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txt_telefone_profissional_2 = New System.Windows.Forms.TextBox()
        Me.txt_telefone_profissional_1 = New System.Windows.Forms.TextBox()
        Me.txt_cargo_profissional = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.cmb_cidade_profissional = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.cmb_uf_profissional = New System.Windows.Forms.ComboBox()
        Me.txt_complemento_profissional = New System.Windows.Forms.TextBox()
        Me.txt_bairro_profissional = New System.Windows.Forms.TextBox()
        Me.txt_empresa_profissional = New System.Windows.Forms.TextBox()
        Me.txt_endereco_profissional = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.cmb_pais_profissional = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.bt_mais = New System.Windows.Forms.Button()
        Me.bt_cliente_relacionado = New System.Windows.Forms.Button()
        Me.cmb_cliente_relacionado = New System.Windows.Forms.ComboBox()
        Me.txt_id_cliente_relacionado = New System.Windows.Forms.TextBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txt_numero_conta = New System.Windows.Forms.TextBox()
        Me.txt_gerente = New System.Windows.Forms.TextBox()
        Me.txt_cliente_desde = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.txt_agencia = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txt_banco = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txt_observacao_referencia_comercial_2 = New System.Windows.Forms.TextBox()
        Me.txt_observacao_referencia_comercial_1 = New System.Windows.Forms.TextBox()
        Me.txt_telefone_referencia_comercial_2 = New System.Windows.Forms.TextBox()
        Me.txt_telefone_referencia_comercial_1 = New System.Windows.Forms.TextBox()
        Me.txt_telefone_referencia_pessoal_2 = New System.Windows.Forms.TextBox()
        Me.txt_telefone_referencia_pessoal_1 = New System.Windows.Forms.TextBox()
        Me.txt_referencia_comercial_2 = New System.Windows.Forms.TextBox()
        Me.txt_referencia_comercial_1 = New System.Windows.Forms.TextBox()
        Me.txt_referencia_pessoal_2 = New System.Windows.Forms.TextBox()
        Me.txt_referencia_pessoal_1 = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dt_dn_conjuge = New System.Windows.Forms.DateTimePicker()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txt_telefone_conjuge = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txt_conjuge = New System.Windows.Forms.TextBox()
        Me.txt_filiacao_mae = New System.Windows.Forms.TextBox()
        Me.txt_filiacao_pai = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txt_codigo_transportadora = New System.Windows.Forms.TextBox()
        Me.cmb_transportadora = New System.Windows.Forms.ComboBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txt_endereco_entrega = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.bt_ficha_cliente = New System.Windows.Forms.Button()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_excluir = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label80 = New System.Windows.Forms.Label()
        Me.tab_dados.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tab_dados
        '
        Me.tab_dados.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tab_dados.Controls.Add(Me.TabPage1)
        Me.tab_dados.Controls.Add(Me.TabPage2)
        Me.tab_dados.Controls.Add(Me.TabPage3)
        Me.tab_dados.Controls.Add(Me.TabPage4)
        Me.tab_dados.Location = New System.Drawing.Point(153, 12)
        Me.tab_dados.Name = "tab_dados"
        Me.tab_dados.SelectedIndex = 0
        Me.tab_dados.Size = New System.Drawing.Size(869, 444)
        Me.tab_dados.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage1.Controls.Add(Me.Label79)
        Me.TabPage1.Controls.Add(Me.cmb_status_cliente)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TabPage1.Controls.Add(Me.txt_ponto_referencia)
        Me.TabPage1.Controls.Add(Me.Label82)
        Me.TabPage1.Controls.Add(Me.bt_importar)
        Me.TabPage1.Controls.Add(Me.txt_id_condominio)
        Me.TabPage1.Controls.Add(Me.Label81)
        Me.TabPage1.Controls.Add(Me.cmb_condominio)
        Me.TabPage1.Controls.Add(Me.Label78)
        Me.TabPage1.Controls.Add(Me.Label77)
        Me.TabPage1.Controls.Add(Me.Label76)
        Me.TabPage1.Controls.Add(Me.Label75)
        Me.TabPage1.Controls.Add(Me.Label74)
        Me.TabPage1.Controls.Add(Me.Label73)
        Me.TabPage1.Controls.Add(Me.Label72)
        Me.TabPage1.Controls.Add(Me.Label71)
        Me.TabPage1.Controls.Add(Me.Label70)
        Me.TabPage1.Controls.Add(Me.Label69)
        Me.TabPage1.Controls.Add(Me.Label68)
        Me.TabPage1.Controls.Add(Me.Label67)
        Me.TabPage1.Controls.Add(Me.txt_nextel)
        Me.TabPage1.Controls.Add(Me.Label61)
        Me.TabPage1.Controls.Add(Me.LinkLabel1)
        Me.TabPage1.Controls.Add(Me.lbl_codigo_uf)
        Me.TabPage1.Controls.Add(Me.lbl_codigo_pais)
        Me.TabPage1.Controls.Add(Me.txt_observacao)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.txt_email_nfe)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.txt_cod_municipio)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.txt_nome_fantasia)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.txt_site)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.txt_email)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.cmb_estado_civil)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.txt_celular)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.txt_contato)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.txt_fax)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.txt_telefone_2)
        Me.TabPage1.Controls.Add(Me.txt_telefone_1)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.dt_data_nascimento)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.txt_ie_rg)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.txt_cep)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.cmb_cidade)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.cmb_uf)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.cmb_pais)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.txt_numero)
        Me.TabPage1.Controls.Add(Me.txt_bairro)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.txt_endereco)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.txt_complemento)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.txt_razao_social)
        Me.TabPage1.Controls.Add(Me.txt_cnpj)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.dt_data_cadastro)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txt_id_cliente)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(861, 415)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Dados Gerais"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Red
        Me.Label79.Location = New System.Drawing.Point(768, 388)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(11, 13)
        Me.Label79.TabIndex = 101
        Me.Label79.Text = "*"
        Me.Label79.Visible = False
        '
        'cmb_status_cliente
        '
        Me.cmb_status_cliente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_status_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_status_cliente.FormattingEnabled = True
        Me.cmb_status_cliente.Items.AddRange(New Object() {"Ativo", "Inativo"})
        Me.cmb_status_cliente.Location = New System.Drawing.Point(641, 387)
        Me.cmb_status_cliente.MaxLength = 15
        Me.cmb_status_cliente.Name = "cmb_status_cliente"
        Me.cmb_status_cliente.Size = New System.Drawing.Size(121, 21)
        Me.cmb_status_cliente.TabIndex = 30
        Me.cmb_status_cliente.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(598, 387)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(37, 13)
        Me.Label35.TabIndex = 99
        Me.Label35.Text = "Status"
        Me.Label35.Visible = False
        '
        'txt_ponto_referencia
        '
        Me.txt_ponto_referencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_ponto_referencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ponto_referencia.Location = New System.Drawing.Point(372, 81)
        Me.txt_ponto_referencia.MaxLength = 30
        Me.txt_ponto_referencia.Name = "txt_ponto_referencia"
        Me.txt_ponto_referencia.Size = New System.Drawing.Size(351, 20)
        Me.txt_ponto_referencia.TabIndex = 7
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(269, 84)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(100, 13)
        Me.Label82.TabIndex = 98
        Me.Label82.Text = "Ponto de referência"
        '
        'bt_importar
        '
        Me.bt_importar.BackColor = System.Drawing.Color.LightSkyBlue
        Me.bt_importar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_importar.ForeColor = System.Drawing.Color.Blue
        Me.bt_importar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_importar.Location = New System.Drawing.Point(749, 36)
        Me.bt_importar.Name = "bt_importar"
        Me.bt_importar.Size = New System.Drawing.Size(98, 28)
        Me.bt_importar.TabIndex = 97
        Me.bt_importar.Text = "Importar"
        Me.bt_importar.UseVisualStyleBackColor = False
        Me.bt_importar.Visible = False
        '
        'txt_id_condominio
        '
        Me.txt_id_condominio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_condominio.Enabled = False
        Me.txt_id_condominio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_condominio.Location = New System.Drawing.Point(105, 244)
        Me.txt_id_condominio.MaxLength = 6
        Me.txt_id_condominio.Name = "txt_id_condominio"
        Me.txt_id_condominio.Size = New System.Drawing.Size(103, 20)
        Me.txt_id_condominio.TabIndex = 22
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(38, 247)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(64, 13)
        Me.Label81.TabIndex = 95
        Me.Label81.Text = "Condomínio"
        '
        'cmb_condominio
        '
        Me.cmb_condominio.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_condominio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_condominio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_condominio.FormattingEnabled = True
        Me.cmb_condominio.Location = New System.Drawing.Point(214, 244)
        Me.cmb_condominio.Name = "cmb_condominio"
        Me.cmb_condominio.Size = New System.Drawing.Size(507, 21)
        Me.cmb_condominio.TabIndex = 23
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Red
        Me.Label78.Location = New System.Drawing.Point(592, 296)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(11, 13)
        Me.Label78.TabIndex = 93
        Me.Label78.Text = "*"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Red
        Me.Label77.Location = New System.Drawing.Point(322, 197)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(11, 13)
        Me.Label77.TabIndex = 92
        Me.Label77.Text = "*"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Red
        Me.Label76.Location = New System.Drawing.Point(322, 174)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(11, 13)
        Me.Label76.TabIndex = 91
        Me.Label76.Text = "*"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Red
        Me.Label75.Location = New System.Drawing.Point(730, 150)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(11, 13)
        Me.Label75.TabIndex = 90
        Me.Label75.Text = "*"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Red
        Me.Label74.Location = New System.Drawing.Point(586, 149)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(11, 13)
        Me.Label74.TabIndex = 89
        Me.Label74.Text = "*"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Red
        Me.Label73.Location = New System.Drawing.Point(387, 151)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(11, 13)
        Me.Label73.TabIndex = 88
        Me.Label73.Text = "*"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Red
        Me.Label72.Location = New System.Drawing.Point(433, 126)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(11, 13)
        Me.Label72.TabIndex = 87
        Me.Label72.Text = "*"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Red
        Me.Label71.Location = New System.Drawing.Point(273, 126)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(11, 13)
        Me.Label71.TabIndex = 86
        Me.Label71.Text = "*"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Red
        Me.Label70.Location = New System.Drawing.Point(387, 108)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(11, 13)
        Me.Label70.TabIndex = 85
        Me.Label70.Text = "*"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Red
        Me.Label69.Location = New System.Drawing.Point(730, 60)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(11, 13)
        Me.Label69.TabIndex = 84
        Me.Label69.Text = "*"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Red
        Me.Label68.Location = New System.Drawing.Point(730, 37)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(11, 13)
        Me.Label68.TabIndex = 83
        Me.Label68.Text = "*"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Red
        Me.Label67.Location = New System.Drawing.Point(621, 17)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(11, 13)
        Me.Label67.TabIndex = 82
        Me.Label67.Text = "*"
        '
        'txt_nextel
        '
        Me.txt_nextel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_nextel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nextel.Location = New System.Drawing.Point(553, 196)
        Me.txt_nextel.MaxLength = 20
        Me.txt_nextel.Name = "txt_nextel"
        Me.txt_nextel.Size = New System.Drawing.Size(170, 20)
        Me.txt_nextel.TabIndex = 19
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(513, 199)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(37, 13)
        Me.Label61.TabIndex = 81
        Me.Label61.Text = "Nextel"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(596, 320)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(125, 13)
        Me.LinkLabel1.TabIndex = 80
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Acessar o site do cliente."
        '
        'lbl_codigo_uf
        '
        Me.lbl_codigo_uf.AutoSize = True
        Me.lbl_codigo_uf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_codigo_uf.Location = New System.Drawing.Point(449, 129)
        Me.lbl_codigo_uf.Name = "lbl_codigo_uf"
        Me.lbl_codigo_uf.Size = New System.Drawing.Size(45, 13)
        Me.lbl_codigo_uf.TabIndex = 79
        Me.lbl_codigo_uf.Text = "Label60"
        '
        'lbl_codigo_pais
        '
        Me.lbl_codigo_pais.AutoSize = True
        Me.lbl_codigo_pais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_codigo_pais.Location = New System.Drawing.Point(292, 127)
        Me.lbl_codigo_pais.Name = "lbl_codigo_pais"
        Me.lbl_codigo_pais.Size = New System.Drawing.Size(45, 13)
        Me.lbl_codigo_pais.TabIndex = 78
        Me.lbl_codigo_pais.Text = "Label59"
        '
        'txt_observacao
        '
        Me.txt_observacao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_observacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_observacao.Location = New System.Drawing.Point(105, 387)
        Me.txt_observacao.MaxLength = 150
        Me.txt_observacao.Name = "txt_observacao"
        Me.txt_observacao.Size = New System.Drawing.Size(486, 20)
        Me.txt_observacao.TabIndex = 29
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(37, 390)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(65, 13)
        Me.Label26.TabIndex = 76
        Me.Label26.Text = "Observação"
        '
        'txt_email_nfe
        '
        Me.txt_email_nfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_email_nfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_email_nfe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_email_nfe.Location = New System.Drawing.Point(105, 364)
        Me.txt_email_nfe.MaxLength = 50
        Me.txt_email_nfe.Name = "txt_email_nfe"
        Me.txt_email_nfe.Size = New System.Drawing.Size(486, 20)
        Me.txt_email_nfe.TabIndex = 28
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(44, 368)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(58, 13)
        Me.Label25.TabIndex = 74
        Me.Label25.Text = "e - mail nfe"
        '
        'txt_cod_municipio
        '
        Me.txt_cod_municipio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cod_municipio.Enabled = False
        Me.txt_cod_municipio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cod_municipio.Location = New System.Drawing.Point(494, 149)
        Me.txt_cod_municipio.MaxLength = 8
        Me.txt_cod_municipio.Name = "txt_cod_municipio"
        Me.txt_cod_municipio.Size = New System.Drawing.Size(86, 20)
        Me.txt_cod_municipio.TabIndex = 12
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(414, 152)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(76, 13)
        Me.Label24.TabIndex = 72
        Me.Label24.Text = "Cod Municipío"
        '
        'txt_nome_fantasia
        '
        Me.txt_nome_fantasia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_nome_fantasia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nome_fantasia.Location = New System.Drawing.Point(105, 341)
        Me.txt_nome_fantasia.MaxLength = 30
        Me.txt_nome_fantasia.Name = "txt_nome_fantasia"
        Me.txt_nome_fantasia.Size = New System.Drawing.Size(486, 20)
        Me.txt_nome_fantasia.TabIndex = 27
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(24, 345)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(78, 13)
        Me.Label23.TabIndex = 70
        Me.Label23.Text = "Nome Fantasia"
        '
        'txt_site
        '
        Me.txt_site.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_site.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_site.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_site.Location = New System.Drawing.Point(105, 319)
        Me.txt_site.MaxLength = 50
        Me.txt_site.Name = "txt_site"
        Me.txt_site.Size = New System.Drawing.Size(486, 20)
        Me.txt_site.TabIndex = 26
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(76, 322)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(25, 13)
        Me.Label22.TabIndex = 68
        Me.Label22.Text = "Site"
        '
        'txt_email
        '
        Me.txt_email.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_email.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_email.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_email.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_email.Location = New System.Drawing.Point(105, 296)
        Me.txt_email.MaxLength = 50
        Me.txt_email.Name = "txt_email"
        Me.txt_email.Size = New System.Drawing.Size(486, 20)
        Me.txt_email.TabIndex = 25
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(61, 299)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(41, 13)
        Me.Label21.TabIndex = 66
        Me.Label21.Text = "E - mail"
        '
        'cmb_estado_civil
        '
        Me.cmb_estado_civil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_estado_civil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_estado_civil.FormattingEnabled = True
        Me.cmb_estado_civil.Items.AddRange(New Object() {"", "Solteiro(a)", "Casado(a)", "Separado(a)", "Viuvo(a)"})
        Me.cmb_estado_civil.Location = New System.Drawing.Point(105, 271)
        Me.cmb_estado_civil.MaxLength = 15
        Me.cmb_estado_civil.Name = "cmb_estado_civil"
        Me.cmb_estado_civil.Size = New System.Drawing.Size(164, 21)
        Me.cmb_estado_civil.TabIndex = 24
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(41, 274)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(62, 13)
        Me.Label20.TabIndex = 64
        Me.Label20.Text = "Estado Civil"
        '
        'txt_celular
        '
        Me.txt_celular.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_celular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_celular.Location = New System.Drawing.Point(436, 218)
        Me.txt_celular.MaxLength = 15
        Me.txt_celular.Name = "txt_celular"
        Me.txt_celular.Size = New System.Drawing.Size(103, 20)
        Me.txt_celular.TabIndex = 21
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(393, 221)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(39, 13)
        Me.Label17.TabIndex = 62
        Me.Label17.Text = "Celular"
        '
        'txt_contato
        '
        Me.txt_contato.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_contato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_contato.Location = New System.Drawing.Point(105, 218)
        Me.txt_contato.MaxLength = 30
        Me.txt_contato.Name = "txt_contato"
        Me.txt_contato.Size = New System.Drawing.Size(280, 20)
        Me.txt_contato.TabIndex = 20
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(58, 221)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(44, 13)
        Me.Label16.TabIndex = 60
        Me.Label16.Text = "Contato"
        '
        'txt_fax
        '
        Me.txt_fax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_fax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_fax.Location = New System.Drawing.Point(367, 196)
        Me.txt_fax.MaxLength = 15
        Me.txt_fax.Name = "txt_fax"
        Me.txt_fax.Size = New System.Drawing.Size(103, 20)
        Me.txt_fax.TabIndex = 18
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(340, 199)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(24, 13)
        Me.Label15.TabIndex = 58
        Me.Label15.Text = "Fax"
        '
        'txt_telefone_2
        '
        Me.txt_telefone_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_telefone_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_telefone_2.Location = New System.Drawing.Point(214, 196)
        Me.txt_telefone_2.MaxLength = 15
        Me.txt_telefone_2.Name = "txt_telefone_2"
        Me.txt_telefone_2.Size = New System.Drawing.Size(103, 20)
        Me.txt_telefone_2.TabIndex = 17
        '
        'txt_telefone_1
        '
        Me.txt_telefone_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_telefone_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_telefone_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_telefone_1.Location = New System.Drawing.Point(105, 196)
        Me.txt_telefone_1.MaxLength = 15
        Me.txt_telefone_1.Name = "txt_telefone_1"
        Me.txt_telefone_1.Size = New System.Drawing.Size(103, 20)
        Me.txt_telefone_1.TabIndex = 16
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(43, 199)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 13)
        Me.Label14.TabIndex = 55
        Me.Label14.Text = "Telefone(s)"
        '
        'dt_data_nascimento
        '
        Me.dt_data_nascimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_nascimento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_nascimento.Location = New System.Drawing.Point(450, 173)
        Me.dt_data_nascimento.Name = "dt_data_nascimento"
        Me.dt_data_nascimento.Size = New System.Drawing.Size(89, 20)
        Me.dt_data_nascimento.TabIndex = 15
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(359, 175)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(89, 13)
        Me.Label13.TabIndex = 53
        Me.Label13.Text = "Data Nascimento"
        '
        'txt_ie_rg
        '
        Me.txt_ie_rg.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_ie_rg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_ie_rg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ie_rg.Location = New System.Drawing.Point(105, 173)
        Me.txt_ie_rg.MaxLength = 20
        Me.txt_ie_rg.Name = "txt_ie_rg"
        Me.txt_ie_rg.Size = New System.Drawing.Size(213, 20)
        Me.txt_ie_rg.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.txt_ie_rg, "Informe o email sem traço, sem ponto, sem espaço e sem ")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(57, 176)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 13)
        Me.Label12.TabIndex = 51
        Me.Label12.Text = "I.E/R.G"
        '
        'txt_cep
        '
        Me.txt_cep.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_cep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cep.Location = New System.Drawing.Point(640, 149)
        Me.txt_cep.MaxLength = 8
        Me.txt_cep.Name = "txt_cep"
        Me.txt_cep.Size = New System.Drawing.Size(81, 20)
        Me.txt_cep.TabIndex = 13
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(608, 152)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(28, 13)
        Me.Label11.TabIndex = 49
        Me.Label11.Text = "CEP"
        '
        'cmb_cidade
        '
        Me.cmb_cidade.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_cidade.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_cidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_cidade.FormattingEnabled = True
        Me.cmb_cidade.Location = New System.Drawing.Point(105, 150)
        Me.cmb_cidade.MaxLength = 30
        Me.cmb_cidade.Name = "cmb_cidade"
        Me.cmb_cidade.Size = New System.Drawing.Size(280, 21)
        Me.cmb_cidade.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(63, 156)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 13)
        Me.Label9.TabIndex = 47
        Me.Label9.Text = "Cidade"
        '
        'cmb_uf
        '
        Me.cmb_uf.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_uf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_uf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_uf.FormattingEnabled = True
        Me.cmb_uf.Location = New System.Drawing.Point(386, 124)
        Me.cmb_uf.MaxLength = 2
        Me.cmb_uf.Name = "cmb_uf"
        Me.cmb_uf.Size = New System.Drawing.Size(44, 21)
        Me.cmb_uf.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(356, 128)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 13)
        Me.Label8.TabIndex = 45
        Me.Label8.Text = "U.F"
        '
        'cmb_pais
        '
        Me.cmb_pais.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_pais.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_pais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_pais.FormattingEnabled = True
        Me.cmb_pais.Location = New System.Drawing.Point(105, 126)
        Me.cmb_pais.MaxLength = 15
        Me.cmb_pais.Name = "cmb_pais"
        Me.cmb_pais.Size = New System.Drawing.Size(164, 21)
        Me.cmb_pais.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(72, 130)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "País"
        '
        'txt_numero
        '
        Me.txt_numero.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_numero.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_numero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_numero.Location = New System.Drawing.Point(657, 59)
        Me.txt_numero.MaxLength = 6
        Me.txt_numero.Name = "txt_numero"
        Me.txt_numero.Size = New System.Drawing.Size(64, 20)
        Me.txt_numero.TabIndex = 5
        '
        'txt_bairro
        '
        Me.txt_bairro.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_bairro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_bairro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_bairro.Location = New System.Drawing.Point(105, 104)
        Me.txt_bairro.MaxLength = 30
        Me.txt_bairro.Name = "txt_bairro"
        Me.txt_bairro.Size = New System.Drawing.Size(280, 20)
        Me.txt_bairro.TabIndex = 8
        Me.txt_bairro.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(69, 107)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 13)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "Bairro"
        '
        'txt_endereco
        '
        Me.txt_endereco.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_endereco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_endereco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_endereco.Location = New System.Drawing.Point(105, 59)
        Me.txt_endereco.MaxLength = 50
        Me.txt_endereco.Name = "txt_endereco"
        Me.txt_endereco.Size = New System.Drawing.Size(542, 20)
        Me.txt_endereco.TabIndex = 4
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(49, 63)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 13)
        Me.Label19.TabIndex = 38
        Me.Label19.Text = "Endereço"
        '
        'txt_complemento
        '
        Me.txt_complemento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_complemento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_complemento.Location = New System.Drawing.Point(105, 81)
        Me.txt_complemento.MaxLength = 30
        Me.txt_complemento.Name = "txt_complemento"
        Me.txt_complemento.Size = New System.Drawing.Size(136, 20)
        Me.txt_complemento.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(32, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "Complemento"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(8, 191)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(0, 13)
        Me.Label18.TabIndex = 35
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 125)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(0, 13)
        Me.Label10.TabIndex = 19
        '
        'txt_razao_social
        '
        Me.txt_razao_social.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_razao_social.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_razao_social.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_razao_social.Location = New System.Drawing.Point(105, 36)
        Me.txt_razao_social.MaxLength = 50
        Me.txt_razao_social.Name = "txt_razao_social"
        Me.txt_razao_social.Size = New System.Drawing.Size(616, 20)
        Me.txt_razao_social.TabIndex = 3
        '
        'txt_cnpj
        '
        Me.txt_cnpj.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_cnpj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cnpj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cnpj.Location = New System.Drawing.Point(481, 13)
        Me.txt_cnpj.MaxLength = 14
        Me.txt_cnpj.Name = "txt_cnpj"
        Me.txt_cnpj.Size = New System.Drawing.Size(139, 20)
        Me.txt_cnpj.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txt_cnpj, "Informe o CPF e o CNPJ sem traço, sem ponto e sem espaço.")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(403, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "C.P.F/C.N.P.J"
        '
        'dt_data_cadastro
        '
        Me.dt_data_cadastro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_cadastro.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_cadastro.Location = New System.Drawing.Point(295, 13)
        Me.dt_data_cadastro.Name = "dt_data_cadastro"
        Me.dt_data_cadastro.Size = New System.Drawing.Size(83, 20)
        Me.dt_data_cadastro.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(218, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Data cadastro"
        '
        'txt_id_cliente
        '
        Me.txt_id_cliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_cliente.Location = New System.Drawing.Point(105, 13)
        Me.txt_id_cliente.MaxLength = 6
        Me.txt_id_cliente.Name = "txt_id_cliente"
        Me.txt_id_cliente.Size = New System.Drawing.Size(63, 20)
        Me.txt_id_cliente.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(35, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Razão social"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(60, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Código"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.cmb_cidade_cobranca)
        Me.TabPage2.Controls.Add(Me.txt_valor_aberto)
        Me.TabPage2.Controls.Add(Me.txt_limite_cobranca)
        Me.TabPage2.Controls.Add(Me.Label37)
        Me.TabPage2.Controls.Add(Me.Label36)
        Me.TabPage2.Controls.Add(Me.cmb_condicao_pagamento_cobranca)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.cmb_forma_pagamento_cobranca)
        Me.TabPage2.Controls.Add(Me.txt_forma_pagamento_cobranca)
        Me.TabPage2.Controls.Add(Me.txt_condicao_pagamento_cobranca)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.txt_cep_cobranca)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.cmb_uf_cobranca)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.cmb_pais_cobranca)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.txt_bairro_cobranca)
        Me.TabPage2.Controls.Add(Me.txt_numero_cobranca)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.txt_endereco_cobranca)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(861, 415)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Cobrança"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SkyBlue
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(103, 193)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(121, 45)
        Me.Button1.TabIndex = 83
        Me.Button1.Text = "Lançar cobrança"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'cmb_cidade_cobranca
        '
        Me.cmb_cidade_cobranca.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_cidade_cobranca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_cidade_cobranca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_cidade_cobranca.FormattingEnabled = True
        Me.cmb_cidade_cobranca.Location = New System.Drawing.Point(412, 61)
        Me.cmb_cidade_cobranca.Name = "cmb_cidade_cobranca"
        Me.cmb_cidade_cobranca.Size = New System.Drawing.Size(280, 21)
        Me.cmb_cidade_cobranca.TabIndex = 32
        '
        'txt_valor_aberto
        '
        Me.txt_valor_aberto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_aberto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_aberto.Location = New System.Drawing.Point(103, 167)
        Me.txt_valor_aberto.MaxLength = 10
        Me.txt_valor_aberto.Name = "txt_valor_aberto"
        Me.txt_valor_aberto.Size = New System.Drawing.Size(121, 20)
        Me.txt_valor_aberto.TabIndex = 39
        '
        'txt_limite_cobranca
        '
        Me.txt_limite_cobranca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_limite_cobranca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_limite_cobranca.Location = New System.Drawing.Point(103, 141)
        Me.txt_limite_cobranca.MaxLength = 10
        Me.txt_limite_cobranca.Name = "txt_limite_cobranca"
        Me.txt_limite_cobranca.Size = New System.Drawing.Size(121, 20)
        Me.txt_limite_cobranca.TabIndex = 38
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(46, 170)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(52, 13)
        Me.Label37.TabIndex = 22
        Me.Label37.Text = "Vlr aberto"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(66, 145)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(34, 13)
        Me.Label36.TabIndex = 21
        Me.Label36.Text = "Limite"
        '
        'cmb_condicao_pagamento_cobranca
        '
        Me.cmb_condicao_pagamento_cobranca.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_condicao_pagamento_cobranca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_condicao_pagamento_cobranca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_condicao_pagamento_cobranca.FormattingEnabled = True
        Me.cmb_condicao_pagamento_cobranca.Location = New System.Drawing.Point(177, 114)
        Me.cmb_condicao_pagamento_cobranca.Name = "cmb_condicao_pagamento_cobranca"
        Me.cmb_condicao_pagamento_cobranca.Size = New System.Drawing.Size(358, 21)
        Me.cmb_condicao_pagamento_cobranca.TabIndex = 36
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(24, 118)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(76, 13)
        Me.Label34.TabIndex = 17
        Me.Label34.Text = "Condição pgto"
        '
        'cmb_forma_pagamento_cobranca
        '
        Me.cmb_forma_pagamento_cobranca.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_forma_pagamento_cobranca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_forma_pagamento_cobranca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_forma_pagamento_cobranca.FormattingEnabled = True
        Me.cmb_forma_pagamento_cobranca.Location = New System.Drawing.Point(177, 87)
        Me.cmb_forma_pagamento_cobranca.Name = "cmb_forma_pagamento_cobranca"
        Me.cmb_forma_pagamento_cobranca.Size = New System.Drawing.Size(358, 21)
        Me.cmb_forma_pagamento_cobranca.TabIndex = 34
        '
        'txt_forma_pagamento_cobranca
        '
        Me.txt_forma_pagamento_cobranca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_forma_pagamento_cobranca.Enabled = False
        Me.txt_forma_pagamento_cobranca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_forma_pagamento_cobranca.Location = New System.Drawing.Point(103, 88)
        Me.txt_forma_pagamento_cobranca.MaxLength = 6
        Me.txt_forma_pagamento_cobranca.Name = "txt_forma_pagamento_cobranca"
        Me.txt_forma_pagamento_cobranca.Size = New System.Drawing.Size(68, 20)
        Me.txt_forma_pagamento_cobranca.TabIndex = 33
        '
        'txt_condicao_pagamento_cobranca
        '
        Me.txt_condicao_pagamento_cobranca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_condicao_pagamento_cobranca.Enabled = False
        Me.txt_condicao_pagamento_cobranca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_condicao_pagamento_cobranca.Location = New System.Drawing.Point(103, 115)
        Me.txt_condicao_pagamento_cobranca.MaxLength = 6
        Me.txt_condicao_pagamento_cobranca.Name = "txt_condicao_pagamento_cobranca"
        Me.txt_condicao_pagamento_cobranca.Size = New System.Drawing.Size(68, 20)
        Me.txt_condicao_pagamento_cobranca.TabIndex = 35
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(24, 91)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(75, 13)
        Me.Label33.TabIndex = 13
        Me.Label33.Text = "Forma de pgto"
        '
        'txt_cep_cobranca
        '
        Me.txt_cep_cobranca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cep_cobranca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cep_cobranca.Location = New System.Drawing.Point(734, 61)
        Me.txt_cep_cobranca.MaxLength = 8
        Me.txt_cep_cobranca.Name = "txt_cep_cobranca"
        Me.txt_cep_cobranca.Size = New System.Drawing.Size(61, 20)
        Me.txt_cep_cobranca.TabIndex = 33
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(702, 61)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(26, 13)
        Me.Label32.TabIndex = 11
        Me.Label32.Text = "Cep"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(367, 65)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(40, 13)
        Me.Label31.TabIndex = 9
        Me.Label31.Text = "Cidade"
        '
        'cmb_uf_cobranca
        '
        Me.cmb_uf_cobranca.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_uf_cobranca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_uf_cobranca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_uf_cobranca.FormattingEnabled = True
        Me.cmb_uf_cobranca.Location = New System.Drawing.Point(313, 61)
        Me.cmb_uf_cobranca.MaxLength = 2
        Me.cmb_uf_cobranca.Name = "cmb_uf_cobranca"
        Me.cmb_uf_cobranca.Size = New System.Drawing.Size(48, 21)
        Me.cmb_uf_cobranca.TabIndex = 31
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(283, 64)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(24, 13)
        Me.Label30.TabIndex = 7
        Me.Label30.Text = "U.F"
        '
        'cmb_pais_cobranca
        '
        Me.cmb_pais_cobranca.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_pais_cobranca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_pais_cobranca.FormattingEnabled = True
        Me.cmb_pais_cobranca.Location = New System.Drawing.Point(103, 61)
        Me.cmb_pais_cobranca.MaxLength = 20
        Me.cmb_pais_cobranca.Name = "cmb_pais_cobranca"
        Me.cmb_pais_cobranca.Size = New System.Drawing.Size(174, 21)
        Me.cmb_pais_cobranca.TabIndex = 30
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(70, 66)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(29, 13)
        Me.Label29.TabIndex = 5
        Me.Label29.Text = "País"
        '
        'txt_bairro_cobranca
        '
        Me.txt_bairro_cobranca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_bairro_cobranca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_bairro_cobranca.Location = New System.Drawing.Point(103, 37)
        Me.txt_bairro_cobranca.MaxLength = 30
        Me.txt_bairro_cobranca.Name = "txt_bairro_cobranca"
        Me.txt_bairro_cobranca.Size = New System.Drawing.Size(381, 20)
        Me.txt_bairro_cobranca.TabIndex = 29
        '
        'txt_numero_cobranca
        '
        Me.txt_numero_cobranca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_numero_cobranca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_numero_cobranca.Location = New System.Drawing.Point(734, 13)
        Me.txt_numero_cobranca.MaxLength = 6
        Me.txt_numero_cobranca.Name = "txt_numero_cobranca"
        Me.txt_numero_cobranca.Size = New System.Drawing.Size(68, 20)
        Me.txt_numero_cobranca.TabIndex = 28
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(64, 40)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(34, 13)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "Bairro"
        '
        'txt_endereco_cobranca
        '
        Me.txt_endereco_cobranca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_endereco_cobranca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_endereco_cobranca.Location = New System.Drawing.Point(103, 13)
        Me.txt_endereco_cobranca.MaxLength = 50
        Me.txt_endereco_cobranca.Name = "txt_endereco_cobranca"
        Me.txt_endereco_cobranca.Size = New System.Drawing.Size(625, 20)
        Me.txt_endereco_cobranca.TabIndex = 27
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(45, 17)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 13)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Endereço"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage3.Controls.Add(Me.txt_outras_rendas)
        Me.TabPage3.Controls.Add(Me.txt_renda_principal)
        Me.TabPage3.Controls.Add(Me.Label49)
        Me.TabPage3.Controls.Add(Me.txt_tempo_servico_profissional)
        Me.TabPage3.Controls.Add(Me.Label48)
        Me.TabPage3.Controls.Add(Me.Label47)
        Me.TabPage3.Controls.Add(Me.txt_telefone_profissional_2)
        Me.TabPage3.Controls.Add(Me.txt_telefone_profissional_1)
        Me.TabPage3.Controls.Add(Me.txt_cargo_profissional)
        Me.TabPage3.Controls.Add(Me.Label46)
        Me.TabPage3.Controls.Add(Me.Label45)
        Me.TabPage3.Controls.Add(Me.cmb_cidade_profissional)
        Me.TabPage3.Controls.Add(Me.Label44)
        Me.TabPage3.Controls.Add(Me.cmb_uf_profissional)
        Me.TabPage3.Controls.Add(Me.txt_complemento_profissional)
        Me.TabPage3.Controls.Add(Me.txt_bairro_profissional)
        Me.TabPage3.Controls.Add(Me.txt_empresa_profissional)
        Me.TabPage3.Controls.Add(Me.txt_endereco_profissional)
        Me.TabPage3.Controls.Add(Me.Label43)
        Me.TabPage3.Controls.Add(Me.cmb_pais_profissional)
        Me.TabPage3.Controls.Add(Me.Label42)
        Me.TabPage3.Controls.Add(Me.Label41)
        Me.TabPage3.Controls.Add(Me.Label40)
        Me.TabPage3.Controls.Add(Me.Label39)
        Me.TabPage3.Controls.Add(Me.Label38)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(861, 415)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Profissional"
        '
        'txt_outras_rendas
        '
        Me.txt_outras_rendas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_outras_rendas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_outras_rendas.Location = New System.Drawing.Point(124, 215)
        Me.txt_outras_rendas.MaxLength = 10
        Me.txt_outras_rendas.Name = "txt_outras_rendas"
        Me.txt_outras_rendas.Size = New System.Drawing.Size(139, 20)
        Me.txt_outras_rendas.TabIndex = 52
        '
        'txt_renda_principal
        '
        Me.txt_renda_principal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_renda_principal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_renda_principal.Location = New System.Drawing.Point(124, 193)
        Me.txt_renda_principal.MaxLength = 10
        Me.txt_renda_principal.Name = "txt_renda_principal"
        Me.txt_renda_principal.Size = New System.Drawing.Size(139, 20)
        Me.txt_renda_principal.TabIndex = 51
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(41, 219)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(78, 13)
        Me.Label49.TabIndex = 23
        Me.Label49.Text = "Outras Rendas"
        '
        'txt_tempo_servico_profissional
        '
        Me.txt_tempo_servico_profissional.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_tempo_servico_profissional.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_tempo_servico_profissional.Location = New System.Drawing.Point(124, 170)
        Me.txt_tempo_servico_profissional.MaxLength = 15
        Me.txt_tempo_servico_profissional.Name = "txt_tempo_servico_profissional"
        Me.txt_tempo_servico_profissional.Size = New System.Drawing.Size(139, 20)
        Me.txt_tempo_servico_profissional.TabIndex = 50
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(39, 197)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(82, 13)
        Me.Label48.TabIndex = 21
        Me.Label48.Text = "Renda Principal"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(30, 174)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(92, 13)
        Me.Label47.TabIndex = 20
        Me.Label47.Text = "Tempo de serviço"
        '
        'txt_telefone_profissional_2
        '
        Me.txt_telefone_profissional_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_telefone_profissional_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_telefone_profissional_2.Location = New System.Drawing.Point(269, 147)
        Me.txt_telefone_profissional_2.MaxLength = 15
        Me.txt_telefone_profissional_2.Name = "txt_telefone_profissional_2"
        Me.txt_telefone_profissional_2.Size = New System.Drawing.Size(139, 20)
        Me.txt_telefone_profissional_2.TabIndex = 49
        '
        'txt_telefone_profissional_1
        '
        Me.txt_telefone_profissional_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_telefone_profissional_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_telefone_profissional_1.Location = New System.Drawing.Point(124, 147)
        Me.txt_telefone_profissional_1.MaxLength = 15
        Me.txt_telefone_profissional_1.Name = "txt_telefone_profissional_1"
        Me.txt_telefone_profissional_1.Size = New System.Drawing.Size(139, 20)
        Me.txt_telefone_profissional_1.TabIndex = 48
        '
        'txt_cargo_profissional
        '
        Me.txt_cargo_profissional.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cargo_profissional.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cargo_profissional.Location = New System.Drawing.Point(124, 123)
        Me.txt_cargo_profissional.MaxLength = 30
        Me.txt_cargo_profissional.Name = "txt_cargo_profissional"
        Me.txt_cargo_profissional.Size = New System.Drawing.Size(284, 20)
        Me.txt_cargo_profissional.TabIndex = 47
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(59, 151)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(63, 13)
        Me.Label46.TabIndex = 16
        Me.Label46.Text = "Telefone (s)"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(88, 126)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(35, 13)
        Me.Label45.TabIndex = 15
        Me.Label45.Text = "Cargo"
        '
        'cmb_cidade_profissional
        '
        Me.cmb_cidade_profissional.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_cidade_profissional.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_cidade_profissional.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_cidade_profissional.FormattingEnabled = True
        Me.cmb_cidade_profissional.Location = New System.Drawing.Point(408, 101)
        Me.cmb_cidade_profissional.MaxLength = 30
        Me.cmb_cidade_profissional.Name = "cmb_cidade_profissional"
        Me.cmb_cidade_profissional.Size = New System.Drawing.Size(296, 21)
        Me.cmb_cidade_profissional.TabIndex = 46
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(362, 104)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(40, 13)
        Me.Label44.TabIndex = 13
        Me.Label44.Text = "Cidade"
        '
        'cmb_uf_profissional
        '
        Me.cmb_uf_profissional.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_uf_profissional.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_uf_profissional.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_uf_profissional.FormattingEnabled = True
        Me.cmb_uf_profissional.Location = New System.Drawing.Point(287, 101)
        Me.cmb_uf_profissional.MaxLength = 2
        Me.cmb_uf_profissional.Name = "cmb_uf_profissional"
        Me.cmb_uf_profissional.Size = New System.Drawing.Size(45, 21)
        Me.cmb_uf_profissional.TabIndex = 45
        '
        'txt_complemento_profissional
        '
        Me.txt_complemento_profissional.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_complemento_profissional.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_complemento_profissional.Location = New System.Drawing.Point(124, 78)
        Me.txt_complemento_profissional.MaxLength = 30
        Me.txt_complemento_profissional.Name = "txt_complemento_profissional"
        Me.txt_complemento_profissional.Size = New System.Drawing.Size(193, 20)
        Me.txt_complemento_profissional.TabIndex = 43
        '
        'txt_bairro_profissional
        '
        Me.txt_bairro_profissional.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_bairro_profissional.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_bairro_profissional.Location = New System.Drawing.Point(124, 56)
        Me.txt_bairro_profissional.MaxLength = 30
        Me.txt_bairro_profissional.Name = "txt_bairro_profissional"
        Me.txt_bairro_profissional.Size = New System.Drawing.Size(456, 20)
        Me.txt_bairro_profissional.TabIndex = 42
        '
        'txt_empresa_profissional
        '
        Me.txt_empresa_profissional.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_empresa_profissional.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_empresa_profissional.Location = New System.Drawing.Point(124, 12)
        Me.txt_empresa_profissional.MaxLength = 50
        Me.txt_empresa_profissional.Name = "txt_empresa_profissional"
        Me.txt_empresa_profissional.Size = New System.Drawing.Size(703, 20)
        Me.txt_empresa_profissional.TabIndex = 40
        '
        'txt_endereco_profissional
        '
        Me.txt_endereco_profissional.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_endereco_profissional.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_endereco_profissional.Location = New System.Drawing.Point(124, 34)
        Me.txt_endereco_profissional.MaxLength = 50
        Me.txt_endereco_profissional.Name = "txt_endereco_profissional"
        Me.txt_endereco_profissional.Size = New System.Drawing.Size(703, 20)
        Me.txt_endereco_profissional.TabIndex = 41
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(260, 105)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(21, 13)
        Me.Label43.TabIndex = 6
        Me.Label43.Text = "UF"
        '
        'cmb_pais_profissional
        '
        Me.cmb_pais_profissional.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_pais_profissional.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_pais_profissional.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_pais_profissional.FormattingEnabled = True
        Me.cmb_pais_profissional.Location = New System.Drawing.Point(124, 101)
        Me.cmb_pais_profissional.MaxLength = 15
        Me.cmb_pais_profissional.Name = "cmb_pais_profissional"
        Me.cmb_pais_profissional.Size = New System.Drawing.Size(130, 21)
        Me.cmb_pais_profissional.TabIndex = 44
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(93, 105)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(29, 13)
        Me.Label42.TabIndex = 4
        Me.Label42.Text = "País"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(51, 82)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(71, 13)
        Me.Label41.TabIndex = 3
        Me.Label41.Text = "Complemento"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(88, 60)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(34, 13)
        Me.Label40.TabIndex = 2
        Me.Label40.Text = "Bairro"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(69, 38)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(53, 13)
        Me.Label39.TabIndex = 1
        Me.Label39.Text = "Endereço"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(74, 15)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(48, 13)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "Empresa"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage4.Controls.Add(Me.GroupBox5)
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Controls.Add(Me.txt_codigo_transportadora)
        Me.TabPage4.Controls.Add(Me.cmb_transportadora)
        Me.TabPage4.Controls.Add(Me.Label51)
        Me.TabPage4.Controls.Add(Me.txt_endereco_entrega)
        Me.TabPage4.Controls.Add(Me.Label50)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(861, 415)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Entregas / Outros"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.bt_mais)
        Me.GroupBox5.Controls.Add(Me.bt_cliente_relacionado)
        Me.GroupBox5.Controls.Add(Me.cmb_cliente_relacionado)
        Me.GroupBox5.Controls.Add(Me.txt_id_cliente_relacionado)
        Me.GroupBox5.Controls.Add(Me.Label85)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(7, 319)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(841, 85)
        Me.GroupBox5.TabIndex = 79
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Visible = False
        '
        'bt_mais
        '
        Me.bt_mais.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_mais.Location = New System.Drawing.Point(680, 17)
        Me.bt_mais.Name = "bt_mais"
        Me.bt_mais.Size = New System.Drawing.Size(36, 23)
        Me.bt_mais.TabIndex = 77
        Me.bt_mais.Text = "+"
        Me.bt_mais.UseVisualStyleBackColor = True
        Me.bt_mais.Visible = False
        '
        'bt_cliente_relacionado
        '
        Me.bt_cliente_relacionado.BackColor = System.Drawing.Color.SkyBlue
        Me.bt_cliente_relacionado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_cliente_relacionado.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_cliente_relacionado.ForeColor = System.Drawing.Color.White
        Me.bt_cliente_relacionado.Location = New System.Drawing.Point(7, 44)
        Me.bt_cliente_relacionado.Name = "bt_cliente_relacionado"
        Me.bt_cliente_relacionado.Size = New System.Drawing.Size(207, 35)
        Me.bt_cliente_relacionado.TabIndex = 76
        Me.bt_cliente_relacionado.Text = "Clientes Relacionados"
        Me.bt_cliente_relacionado.UseVisualStyleBackColor = False
        Me.bt_cliente_relacionado.Visible = False
        '
        'cmb_cliente_relacionado
        '
        Me.cmb_cliente_relacionado.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_cliente_relacionado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_cliente_relacionado.FormattingEnabled = True
        Me.cmb_cliente_relacionado.Location = New System.Drawing.Point(232, 18)
        Me.cmb_cliente_relacionado.Name = "cmb_cliente_relacionado"
        Me.cmb_cliente_relacionado.Size = New System.Drawing.Size(440, 21)
        Me.cmb_cliente_relacionado.TabIndex = 75
        Me.cmb_cliente_relacionado.Visible = False
        '
        'txt_id_cliente_relacionado
        '
        Me.txt_id_cliente_relacionado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_cliente_relacionado.Enabled = False
        Me.txt_id_cliente_relacionado.Location = New System.Drawing.Point(127, 19)
        Me.txt_id_cliente_relacionado.MaxLength = 9
        Me.txt_id_cliente_relacionado.Name = "txt_id_cliente_relacionado"
        Me.txt_id_cliente_relacionado.Size = New System.Drawing.Size(99, 20)
        Me.txt_id_cliente_relacionado.TabIndex = 74
        Me.txt_id_cliente_relacionado.Visible = False
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Location = New System.Drawing.Point(7, 19)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(121, 13)
        Me.Label85.TabIndex = 0
        Me.Label85.Text = "Cliente Relacionado"
        Me.Label85.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txt_numero_conta)
        Me.GroupBox4.Controls.Add(Me.txt_gerente)
        Me.GroupBox4.Controls.Add(Me.txt_cliente_desde)
        Me.GroupBox4.Controls.Add(Me.Label66)
        Me.GroupBox4.Controls.Add(Me.Label63)
        Me.GroupBox4.Controls.Add(Me.txt_agencia)
        Me.GroupBox4.Controls.Add(Me.Label65)
        Me.GroupBox4.Controls.Add(Me.Label62)
        Me.GroupBox4.Controls.Add(Me.txt_banco)
        Me.GroupBox4.Controls.Add(Me.Label64)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox4.Location = New System.Drawing.Point(543, 32)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(305, 177)
        Me.GroupBox4.TabIndex = 73
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Referencia Bancária"
        '
        'txt_numero_conta
        '
        Me.txt_numero_conta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_numero_conta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_numero_conta.ForeColor = System.Drawing.Color.Black
        Me.txt_numero_conta.Location = New System.Drawing.Point(117, 53)
        Me.txt_numero_conta.MaxLength = 15
        Me.txt_numero_conta.Name = "txt_numero_conta"
        Me.txt_numero_conta.Size = New System.Drawing.Size(100, 20)
        Me.txt_numero_conta.TabIndex = 75
        '
        'txt_gerente
        '
        Me.txt_gerente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_gerente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_gerente.ForeColor = System.Drawing.Color.Black
        Me.txt_gerente.Location = New System.Drawing.Point(117, 132)
        Me.txt_gerente.MaxLength = 25
        Me.txt_gerente.Name = "txt_gerente"
        Me.txt_gerente.Size = New System.Drawing.Size(182, 20)
        Me.txt_gerente.TabIndex = 78
        '
        'txt_cliente_desde
        '
        Me.txt_cliente_desde.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cliente_desde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cliente_desde.ForeColor = System.Drawing.Color.Black
        Me.txt_cliente_desde.Location = New System.Drawing.Point(117, 105)
        Me.txt_cliente_desde.MaxLength = 4
        Me.txt_cliente_desde.Name = "txt_cliente_desde"
        Me.txt_cliente_desde.Size = New System.Drawing.Size(58, 20)
        Me.txt_cliente_desde.TabIndex = 77
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(68, 135)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(45, 13)
        Me.Label66.TabIndex = 8
        Me.Label66.Text = "Gerente"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(23, 56)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(89, 13)
        Me.Label63.TabIndex = 2
        Me.Label63.Text = "Numero da conta"
        '
        'txt_agencia
        '
        Me.txt_agencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_agencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_agencia.ForeColor = System.Drawing.Color.Black
        Me.txt_agencia.Location = New System.Drawing.Point(117, 27)
        Me.txt_agencia.MaxLength = 9
        Me.txt_agencia.Name = "txt_agencia"
        Me.txt_agencia.Size = New System.Drawing.Size(52, 20)
        Me.txt_agencia.TabIndex = 74
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(42, 108)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(71, 13)
        Me.Label65.TabIndex = 6
        Me.Label65.Text = "Cliente desde"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(65, 30)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(46, 13)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "Agência"
        '
        'txt_banco
        '
        Me.txt_banco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_banco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_banco.ForeColor = System.Drawing.Color.Black
        Me.txt_banco.Location = New System.Drawing.Point(117, 79)
        Me.txt_banco.MaxLength = 15
        Me.txt_banco.Name = "txt_banco"
        Me.txt_banco.Size = New System.Drawing.Size(126, 20)
        Me.txt_banco.TabIndex = 76
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(76, 83)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(38, 13)
        Me.Label64.TabIndex = 4
        Me.Label64.Text = "Banco"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txt_observacao_referencia_comercial_2)
        Me.GroupBox2.Controls.Add(Me.txt_observacao_referencia_comercial_1)
        Me.GroupBox2.Controls.Add(Me.txt_telefone_referencia_comercial_2)
        Me.GroupBox2.Controls.Add(Me.txt_telefone_referencia_comercial_1)
        Me.GroupBox2.Controls.Add(Me.txt_telefone_referencia_pessoal_2)
        Me.GroupBox2.Controls.Add(Me.txt_telefone_referencia_pessoal_1)
        Me.GroupBox2.Controls.Add(Me.txt_referencia_comercial_2)
        Me.GroupBox2.Controls.Add(Me.txt_referencia_comercial_1)
        Me.GroupBox2.Controls.Add(Me.txt_referencia_pessoal_2)
        Me.GroupBox2.Controls.Add(Me.txt_referencia_pessoal_1)
        Me.GroupBox2.Controls.Add(Me.Label58)
        Me.GroupBox2.Controls.Add(Me.Label57)
        Me.GroupBox2.Controls.Add(Me.Label56)
        Me.GroupBox2.Controls.Add(Me.Label55)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(7, 160)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(531, 157)
        Me.GroupBox2.TabIndex = 62
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Referencia"
        '
        'txt_observacao_referencia_comercial_2
        '
        Me.txt_observacao_referencia_comercial_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_observacao_referencia_comercial_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_observacao_referencia_comercial_2.ForeColor = System.Drawing.Color.Black
        Me.txt_observacao_referencia_comercial_2.Location = New System.Drawing.Point(65, 129)
        Me.txt_observacao_referencia_comercial_2.MaxLength = 150
        Me.txt_observacao_referencia_comercial_2.Multiline = True
        Me.txt_observacao_referencia_comercial_2.Name = "txt_observacao_referencia_comercial_2"
        Me.txt_observacao_referencia_comercial_2.Size = New System.Drawing.Size(451, 20)
        Me.txt_observacao_referencia_comercial_2.TabIndex = 72
        '
        'txt_observacao_referencia_comercial_1
        '
        Me.txt_observacao_referencia_comercial_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_observacao_referencia_comercial_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_observacao_referencia_comercial_1.ForeColor = System.Drawing.Color.Black
        Me.txt_observacao_referencia_comercial_1.Location = New System.Drawing.Point(65, 83)
        Me.txt_observacao_referencia_comercial_1.MaxLength = 150
        Me.txt_observacao_referencia_comercial_1.Multiline = True
        Me.txt_observacao_referencia_comercial_1.Name = "txt_observacao_referencia_comercial_1"
        Me.txt_observacao_referencia_comercial_1.Size = New System.Drawing.Size(451, 21)
        Me.txt_observacao_referencia_comercial_1.TabIndex = 69
        '
        'txt_telefone_referencia_comercial_2
        '
        Me.txt_telefone_referencia_comercial_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_telefone_referencia_comercial_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_telefone_referencia_comercial_2.ForeColor = System.Drawing.Color.Black
        Me.txt_telefone_referencia_comercial_2.Location = New System.Drawing.Point(416, 106)
        Me.txt_telefone_referencia_comercial_2.MaxLength = 15
        Me.txt_telefone_referencia_comercial_2.Name = "txt_telefone_referencia_comercial_2"
        Me.txt_telefone_referencia_comercial_2.Size = New System.Drawing.Size(100, 20)
        Me.txt_telefone_referencia_comercial_2.TabIndex = 71
        '
        'txt_telefone_referencia_comercial_1
        '
        Me.txt_telefone_referencia_comercial_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_telefone_referencia_comercial_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_telefone_referencia_comercial_1.ForeColor = System.Drawing.Color.Black
        Me.txt_telefone_referencia_comercial_1.Location = New System.Drawing.Point(416, 61)
        Me.txt_telefone_referencia_comercial_1.MaxLength = 15
        Me.txt_telefone_referencia_comercial_1.Name = "txt_telefone_referencia_comercial_1"
        Me.txt_telefone_referencia_comercial_1.Size = New System.Drawing.Size(100, 20)
        Me.txt_telefone_referencia_comercial_1.TabIndex = 68
        '
        'txt_telefone_referencia_pessoal_2
        '
        Me.txt_telefone_referencia_pessoal_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_telefone_referencia_pessoal_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_telefone_referencia_pessoal_2.ForeColor = System.Drawing.Color.Black
        Me.txt_telefone_referencia_pessoal_2.Location = New System.Drawing.Point(416, 39)
        Me.txt_telefone_referencia_pessoal_2.MaxLength = 15
        Me.txt_telefone_referencia_pessoal_2.Name = "txt_telefone_referencia_pessoal_2"
        Me.txt_telefone_referencia_pessoal_2.Size = New System.Drawing.Size(100, 20)
        Me.txt_telefone_referencia_pessoal_2.TabIndex = 66
        '
        'txt_telefone_referencia_pessoal_1
        '
        Me.txt_telefone_referencia_pessoal_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_telefone_referencia_pessoal_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_telefone_referencia_pessoal_1.ForeColor = System.Drawing.Color.Black
        Me.txt_telefone_referencia_pessoal_1.Location = New System.Drawing.Point(416, 16)
        Me.txt_telefone_referencia_pessoal_1.MaxLength = 15
        Me.txt_telefone_referencia_pessoal_1.Name = "txt_telefone_referencia_pessoal_1"
        Me.txt_telefone_referencia_pessoal_1.Size = New System.Drawing.Size(100, 20)
        Me.txt_telefone_referencia_pessoal_1.TabIndex = 64
        '
        'txt_referencia_comercial_2
        '
        Me.txt_referencia_comercial_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_referencia_comercial_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_referencia_comercial_2.ForeColor = System.Drawing.Color.Black
        Me.txt_referencia_comercial_2.Location = New System.Drawing.Point(65, 106)
        Me.txt_referencia_comercial_2.MaxLength = 40
        Me.txt_referencia_comercial_2.Name = "txt_referencia_comercial_2"
        Me.txt_referencia_comercial_2.Size = New System.Drawing.Size(345, 20)
        Me.txt_referencia_comercial_2.TabIndex = 70
        '
        'txt_referencia_comercial_1
        '
        Me.txt_referencia_comercial_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_referencia_comercial_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_referencia_comercial_1.ForeColor = System.Drawing.Color.Black
        Me.txt_referencia_comercial_1.Location = New System.Drawing.Point(65, 61)
        Me.txt_referencia_comercial_1.MaxLength = 40
        Me.txt_referencia_comercial_1.Name = "txt_referencia_comercial_1"
        Me.txt_referencia_comercial_1.Size = New System.Drawing.Size(345, 20)
        Me.txt_referencia_comercial_1.TabIndex = 67
        '
        'txt_referencia_pessoal_2
        '
        Me.txt_referencia_pessoal_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_referencia_pessoal_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_referencia_pessoal_2.ForeColor = System.Drawing.Color.Black
        Me.txt_referencia_pessoal_2.Location = New System.Drawing.Point(65, 39)
        Me.txt_referencia_pessoal_2.MaxLength = 40
        Me.txt_referencia_pessoal_2.Name = "txt_referencia_pessoal_2"
        Me.txt_referencia_pessoal_2.Size = New System.Drawing.Size(345, 20)
        Me.txt_referencia_pessoal_2.TabIndex = 65
        '
        'txt_referencia_pessoal_1
        '
        Me.txt_referencia_pessoal_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_referencia_pessoal_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_referencia_pessoal_1.ForeColor = System.Drawing.Color.Black
        Me.txt_referencia_pessoal_1.Location = New System.Drawing.Point(65, 16)
        Me.txt_referencia_pessoal_1.MaxLength = 40
        Me.txt_referencia_pessoal_1.Name = "txt_referencia_pessoal_1"
        Me.txt_referencia_pessoal_1.Size = New System.Drawing.Size(345, 20)
        Me.txt_referencia_pessoal_1.TabIndex = 63
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(9, 109)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(53, 13)
        Me.Label58.TabIndex = 3
        Me.Label58.Text = "Comercial"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(8, 64)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(53, 13)
        Me.Label57.TabIndex = 2
        Me.Label57.Text = "Comercial"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(18, 43)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(44, 13)
        Me.Label56.TabIndex = 1
        Me.Label56.Text = "Pessoal"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(19, 19)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(44, 13)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "Pessoal"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dt_dn_conjuge)
        Me.GroupBox1.Controls.Add(Me.Label60)
        Me.GroupBox1.Controls.Add(Me.txt_telefone_conjuge)
        Me.GroupBox1.Controls.Add(Me.Label59)
        Me.GroupBox1.Controls.Add(Me.txt_conjuge)
        Me.GroupBox1.Controls.Add(Me.txt_filiacao_mae)
        Me.GroupBox1.Controls.Add(Me.txt_filiacao_pai)
        Me.GroupBox1.Controls.Add(Me.Label54)
        Me.GroupBox1.Controls.Add(Me.Label53)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 52)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(531, 110)
        Me.GroupBox1.TabIndex = 56
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filiação"
        '
        'dt_dn_conjuge
        '
        Me.dt_dn_conjuge.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_dn_conjuge.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_dn_conjuge.Location = New System.Drawing.Point(221, 83)
        Me.dt_dn_conjuge.Name = "dt_dn_conjuge"
        Me.dt_dn_conjuge.Size = New System.Drawing.Size(100, 20)
        Me.dt_dn_conjuge.TabIndex = 61
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(169, 87)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(46, 13)
        Me.Label60.TabIndex = 61
        Me.Label60.Text = "D.Nasc."
        '
        'txt_telefone_conjuge
        '
        Me.txt_telefone_conjuge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_telefone_conjuge.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_telefone_conjuge.Location = New System.Drawing.Point(61, 83)
        Me.txt_telefone_conjuge.Name = "txt_telefone_conjuge"
        Me.txt_telefone_conjuge.Size = New System.Drawing.Size(100, 20)
        Me.txt_telefone_conjuge.TabIndex = 60
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(11, 87)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(49, 13)
        Me.Label59.TabIndex = 59
        Me.Label59.Text = "Telefone"
        '
        'txt_conjuge
        '
        Me.txt_conjuge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_conjuge.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_conjuge.Location = New System.Drawing.Point(61, 60)
        Me.txt_conjuge.MaxLength = 50
        Me.txt_conjuge.Name = "txt_conjuge"
        Me.txt_conjuge.Size = New System.Drawing.Size(463, 20)
        Me.txt_conjuge.TabIndex = 59
        '
        'txt_filiacao_mae
        '
        Me.txt_filiacao_mae.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_filiacao_mae.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_filiacao_mae.Location = New System.Drawing.Point(61, 38)
        Me.txt_filiacao_mae.MaxLength = 50
        Me.txt_filiacao_mae.Name = "txt_filiacao_mae"
        Me.txt_filiacao_mae.Size = New System.Drawing.Size(463, 20)
        Me.txt_filiacao_mae.TabIndex = 58
        '
        'txt_filiacao_pai
        '
        Me.txt_filiacao_pai.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_filiacao_pai.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_filiacao_pai.Location = New System.Drawing.Point(61, 16)
        Me.txt_filiacao_pai.MaxLength = 50
        Me.txt_filiacao_pai.Name = "txt_filiacao_pai"
        Me.txt_filiacao_pai.Size = New System.Drawing.Size(463, 20)
        Me.txt_filiacao_pai.TabIndex = 57
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(13, 64)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(46, 13)
        Me.Label54.TabIndex = 2
        Me.Label54.Text = "Conjuge"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(29, 41)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(28, 13)
        Me.Label53.TabIndex = 1
        Me.Label53.Text = "Mãe"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(34, 19)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(22, 13)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "Pai"
        '
        'txt_codigo_transportadora
        '
        Me.txt_codigo_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_codigo_transportadora.Enabled = False
        Me.txt_codigo_transportadora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_codigo_transportadora.Location = New System.Drawing.Point(87, 32)
        Me.txt_codigo_transportadora.MaxLength = 6
        Me.txt_codigo_transportadora.Name = "txt_codigo_transportadora"
        Me.txt_codigo_transportadora.Size = New System.Drawing.Size(66, 20)
        Me.txt_codigo_transportadora.TabIndex = 54
        '
        'cmb_transportadora
        '
        Me.cmb_transportadora.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_transportadora.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_transportadora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_transportadora.FormattingEnabled = True
        Me.cmb_transportadora.Location = New System.Drawing.Point(158, 32)
        Me.cmb_transportadora.Name = "cmb_transportadora"
        Me.cmb_transportadora.Size = New System.Drawing.Size(379, 21)
        Me.cmb_transportadora.TabIndex = 55
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(4, 33)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(79, 13)
        Me.Label51.TabIndex = 3
        Me.Label51.Text = "Transportadora"
        '
        'txt_endereco_entrega
        '
        Me.txt_endereco_entrega.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_endereco_entrega.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_endereco_entrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_endereco_entrega.Location = New System.Drawing.Point(87, 10)
        Me.txt_endereco_entrega.MaxLength = 100
        Me.txt_endereco_entrega.Name = "txt_endereco_entrega"
        Me.txt_endereco_entrega.Size = New System.Drawing.Size(770, 20)
        Me.txt_endereco_entrega.TabIndex = 53
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(30, 13)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(53, 13)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "Endereço"
        '
        'bt_ficha_cliente
        '
        Me.bt_ficha_cliente.BackColor = System.Drawing.Color.SlateGray
        Me.bt_ficha_cliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_ficha_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_ficha_cliente.ForeColor = System.Drawing.Color.White
        Me.bt_ficha_cliente.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_ficha_cliente.Location = New System.Drawing.Point(12, 204)
        Me.bt_ficha_cliente.Name = "bt_ficha_cliente"
        Me.bt_ficha_cliente.Size = New System.Drawing.Size(135, 45)
        Me.bt_ficha_cliente.TabIndex = 84
        Me.bt_ficha_cliente.Text = "Imprimir Ficha [F6]"
        Me.bt_ficha_cliente.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_ficha_cliente.UseVisualStyleBackColor = False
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
        Me.bt_salvar.TabIndex = 80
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
        Me.bt_sair.Location = New System.Drawing.Point(12, 253)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 85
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
        Me.bt_limpar.Location = New System.Drawing.Point(12, 156)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(135, 45)
        Me.bt_limpar.TabIndex = 83
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_limpar.UseVisualStyleBackColor = False
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_pesquisar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.White
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(12, 108)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(135, 45)
        Me.bt_pesquisar.TabIndex = 82
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_pesquisar.UseVisualStyleBackColor = False
        '
        'bt_excluir
        '
        Me.bt_excluir.BackColor = System.Drawing.Color.SlateGray
        Me.bt_excluir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_excluir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_excluir.ForeColor = System.Drawing.Color.White
        Me.bt_excluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_excluir.Location = New System.Drawing.Point(12, 60)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(135, 45)
        Me.bt_excluir.TabIndex = 81
        Me.bt_excluir.Text = "Excluir [F3]"
        Me.bt_excluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_excluir.UseVisualStyleBackColor = False
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.Red
        Me.Label80.Location = New System.Drawing.Point(193, 459)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(260, 13)
        Me.Label80.TabIndex = 80
        Me.Label80.Text = "Campos com * em vermelho são obrigatórios."
        '
        'frm_cad_cliente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1033, 482)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.bt_ficha_cliente)
        Me.Controls.Add(Me.bt_excluir)
        Me.Controls.Add(Me.Label80)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.tab_dados)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.bt_limpar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_cad_cliente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro e Manutenção de Cliente"
        Me.tab_dados.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
