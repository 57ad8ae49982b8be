Partial Class frm_rel_apura_resultado
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_codigo_venda = New System.Windows.Forms.TextBox()
        Me.txt_id_cliente = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_nome_cliente = New System.Windows.Forms.TextBox()
        Me.txt_codigo_atendimento = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb_nota_saida = New System.Windows.Forms.ComboBox()
        Me.lbl = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmb_codigo_assistencia = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmb_pos_venda = New System.Windows.Forms.ComboBox()
        Me.txt_nota_entrada = New System.Windows.Forms.Label()
        Me.cmb_nota_entrada = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dt_pedido_fabrica = New System.Windows.Forms.DateTimePicker()
        Me.dt_medicao = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dt_previsao_chegada = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dt_previsao_montagem = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.dt_venda = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.bt_verificar = New System.Windows.Forms.Button()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.cmb_codigo_pos = New System.Windows.Forms.ComboBox()
        Me.dt_data = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.dbg_assistencia = New System.Windows.Forms.DataGridView()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.dbg_montagem = New System.Windows.Forms.DataGridView()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.dbg_perda_produto = New System.Windows.Forms.DataGridView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.dbg_saida = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.cmb_nfe_saida = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.dt_emissao_saida = New System.Windows.Forms.DateTimePicker()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txt_lote = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txt_protocolo_saida = New System.Windows.Forms.TextBox()
        Me.txt_chave_acesso_saida = New System.Windows.Forms.TextBox()
        Me.txt_xml_saida = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txt_valor_imposto = New System.Windows.Forms.TextBox()
        Me.txt_valor_nfe = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.dbg_entrada = New System.Windows.Forms.DataGridView()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cmb_n_nfe = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.dt_emissao = New System.Windows.Forms.DateTimePicker()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txt_protocolo = New System.Windows.Forms.TextBox()
        Me.txt_chave_acesso_ent = New System.Windows.Forms.TextBox()
        Me.txt_xml = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txt_valor = New System.Windows.Forms.TextBox()
        Me.txt_id_fornecedor = New System.Windows.Forms.TextBox()
        Me.txt_fornecedor = New System.Windows.Forms.TextBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.bt_atualizar_custo = New System.Windows.Forms.Button()
        Me.dbg_produto_adquirido = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.custo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_interno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.dt_fechamento = New System.Windows.Forms.DateTimePicker()
        Me.dt_apresentacao = New System.Windows.Forms.DateTimePicker()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.dt_atendimento = New System.Windows.Forms.DateTimePicker()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txt_perspectiva_investimento = New System.Windows.Forms.TextBox()
        Me.txt_id_arquiteto = New System.Windows.Forms.TextBox()
        Me.txt_conhecimento_loja = New System.Windows.Forms.TextBox()
        Me.txt_arquiteto = New System.Windows.Forms.TextBox()
        Me.txt_vendedor = New System.Windows.Forms.TextBox()
        Me.txt_id_vendedor = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txt_condicao_pag = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txt_id_condicao_pag = New System.Windows.Forms.TextBox()
        Me.txt_pagamento = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txt_id_pagamento = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txt_imposto_nfe_saida = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txt_comissao_outras = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txt_valor_nfe_saida = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txt_custo_adicional = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txt_valor_nfe_entrada = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txt_comissao_montador = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txt_comissao_arquiteto = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txt_comissao_vendedor = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txt_valor_parcela = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt_valor_entrada = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txt_venda_liquida = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt_juros_pagos = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_indice_financeira = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_valor_venda_bruto = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.dt_previsao_entrega = New System.Windows.Forms.DateTimePicker()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.bt_altera_data_entrega = New System.Windows.Forms.Button()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.dbg_assistencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.dbg_montagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.dbg_perda_produto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.dbg_saida, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.dbg_entrada, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dbg_produto_adquirido, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(82, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Código Venda"
        '
        'txt_codigo_venda
        '
        Me.txt_codigo_venda.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_codigo_venda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_codigo_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_codigo_venda.Location = New System.Drawing.Point(158, 39)
        Me.txt_codigo_venda.Name = "txt_codigo_venda"
        Me.txt_codigo_venda.Size = New System.Drawing.Size(116, 20)
        Me.txt_codigo_venda.TabIndex = 0
        '
        'txt_id_cliente
        '
        Me.txt_id_cliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_cliente.Enabled = False
        Me.txt_id_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_cliente.Location = New System.Drawing.Point(353, 39)
        Me.txt_id_cliente.Name = "txt_id_cliente"
        Me.txt_id_cliente.Size = New System.Drawing.Size(116, 20)
        Me.txt_id_cliente.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(310, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Cliente"
        '
        'txt_nome_cliente
        '
        Me.txt_nome_cliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_nome_cliente.Enabled = False
        Me.txt_nome_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nome_cliente.Location = New System.Drawing.Point(477, 39)
        Me.txt_nome_cliente.Name = "txt_nome_cliente"
        Me.txt_nome_cliente.Size = New System.Drawing.Size(737, 20)
        Me.txt_nome_cliente.TabIndex = 5
        '
        'txt_codigo_atendimento
        '
        Me.txt_codigo_atendimento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_codigo_atendimento.Enabled = False
        Me.txt_codigo_atendimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_codigo_atendimento.Location = New System.Drawing.Point(158, 62)
        Me.txt_codigo_atendimento.Name = "txt_codigo_atendimento"
        Me.txt_codigo_atendimento.Size = New System.Drawing.Size(116, 20)
        Me.txt_codigo_atendimento.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(53, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Código Atendimento"
        '
        'cmb_nota_saida
        '
        Me.cmb_nota_saida.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_nota_saida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_nota_saida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_nota_saida.FormattingEnabled = True
        Me.cmb_nota_saida.Location = New System.Drawing.Point(436, 86)
        Me.cmb_nota_saida.Name = "cmb_nota_saida"
        Me.cmb_nota_saida.Size = New System.Drawing.Size(140, 21)
        Me.cmb_nota_saida.TabIndex = 8
        '
        'lbl
        '
        Me.lbl.AutoSize = True
        Me.lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl.ForeColor = System.Drawing.Color.Black
        Me.lbl.Location = New System.Drawing.Point(331, 90)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(102, 13)
        Me.lbl.TabIndex = 9
        Me.lbl.Text = "Número NF.e Saída"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(971, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Código Assistência"
        '
        'cmb_codigo_assistencia
        '
        Me.cmb_codigo_assistencia.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_codigo_assistencia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_codigo_assistencia.FormattingEnabled = True
        Me.cmb_codigo_assistencia.Location = New System.Drawing.Point(1071, 65)
        Me.cmb_codigo_assistencia.Name = "cmb_codigo_assistencia"
        Me.cmb_codigo_assistencia.Size = New System.Drawing.Size(140, 21)
        Me.cmb_codigo_assistencia.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(662, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Pós Venda"
        '
        'cmb_pos_venda
        '
        Me.cmb_pos_venda.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_pos_venda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_pos_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_pos_venda.FormattingEnabled = True
        Me.cmb_pos_venda.Location = New System.Drawing.Point(725, 62)
        Me.cmb_pos_venda.Name = "cmb_pos_venda"
        Me.cmb_pos_venda.Size = New System.Drawing.Size(140, 21)
        Me.cmb_pos_venda.TabIndex = 12
        '
        'txt_nota_entrada
        '
        Me.txt_nota_entrada.AutoSize = True
        Me.txt_nota_entrada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nota_entrada.ForeColor = System.Drawing.Color.Black
        Me.txt_nota_entrada.Location = New System.Drawing.Point(323, 65)
        Me.txt_nota_entrada.Name = "txt_nota_entrada"
        Me.txt_nota_entrada.Size = New System.Drawing.Size(110, 13)
        Me.txt_nota_entrada.TabIndex = 15
        Me.txt_nota_entrada.Text = "Número NF.e Entrada"
        '
        'cmb_nota_entrada
        '
        Me.cmb_nota_entrada.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_nota_entrada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_nota_entrada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_nota_entrada.FormattingEnabled = True
        Me.cmb_nota_entrada.Location = New System.Drawing.Point(436, 62)
        Me.cmb_nota_entrada.Name = "cmb_nota_entrada"
        Me.cmb_nota_entrada.Size = New System.Drawing.Size(140, 21)
        Me.cmb_nota_entrada.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(1316, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 13)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Data Pedido Fábrica"
        Me.Label4.Visible = False
        '
        'dt_pedido_fabrica
        '
        Me.dt_pedido_fabrica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_pedido_fabrica.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_pedido_fabrica.Location = New System.Drawing.Point(1423, 118)
        Me.dt_pedido_fabrica.Name = "dt_pedido_fabrica"
        Me.dt_pedido_fabrica.Size = New System.Drawing.Size(140, 20)
        Me.dt_pedido_fabrica.TabIndex = 18
        Me.dt_pedido_fabrica.Visible = False
        '
        'dt_medicao
        '
        Me.dt_medicao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_medicao.Location = New System.Drawing.Point(89, 23)
        Me.dt_medicao.Name = "dt_medicao"
        Me.dt_medicao.Size = New System.Drawing.Size(110, 20)
        Me.dt_medicao.TabIndex = 20
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(621, 90)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(103, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Previsão de Entrega"
        '
        'dt_previsao_chegada
        '
        Me.dt_previsao_chegada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_previsao_chegada.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_previsao_chegada.Location = New System.Drawing.Point(1145, 118)
        Me.dt_previsao_chegada.Name = "dt_previsao_chegada"
        Me.dt_previsao_chegada.Size = New System.Drawing.Size(116, 20)
        Me.dt_previsao_chegada.TabIndex = 22
        Me.dt_previsao_chegada.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(1033, 121)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(109, 13)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Previsão de Chegada"
        Me.Label8.Visible = False
        '
        'dt_previsao_montagem
        '
        Me.dt_previsao_montagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_previsao_montagem.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_previsao_montagem.Location = New System.Drawing.Point(1714, 118)
        Me.dt_previsao_montagem.Name = "dt_previsao_montagem"
        Me.dt_previsao_montagem.Size = New System.Drawing.Size(140, 20)
        Me.dt_previsao_montagem.TabIndex = 24
        Me.dt_previsao_montagem.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(1595, 122)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(116, 13)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "Previsão de Montagem"
        Me.Label9.Visible = False
        '
        'dt_venda
        '
        Me.dt_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_venda.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_venda.Location = New System.Drawing.Point(158, 86)
        Me.dt_venda.Name = "dt_venda"
        Me.dt_venda.Size = New System.Drawing.Size(116, 20)
        Me.dt_venda.TabIndex = 26
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(91, 90)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 13)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "Data Venda"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.GroupBox10)
        Me.TabPage3.Controls.Add(Me.GroupBox9)
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1176, 458)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Montagem"
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.White
        Me.GroupBox10.Controls.Add(Me.bt_verificar)
        Me.GroupBox10.Controls.Add(Me.Label52)
        Me.GroupBox10.Controls.Add(Me.Label51)
        Me.GroupBox10.Controls.Add(Me.cmb_codigo_pos)
        Me.GroupBox10.Controls.Add(Me.dt_data)
        Me.GroupBox10.Location = New System.Drawing.Point(8, 362)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(1160, 57)
        Me.GroupBox10.TabIndex = 1
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Pós Venda"
        '
        'bt_verificar
        '
        Me.bt_verificar.BackColor = System.Drawing.Color.White
        Me.bt_verificar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_verificar.Location = New System.Drawing.Point(542, 13)
        Me.bt_verificar.Name = "bt_verificar"
        Me.bt_verificar.Size = New System.Drawing.Size(135, 35)
        Me.bt_verificar.TabIndex = 27
        Me.bt_verificar.Text = "Verificar"
        Me.bt_verificar.UseVisualStyleBackColor = False
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(264, 22)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(30, 13)
        Me.Label52.TabIndex = 17
        Me.Label52.Text = "Data"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(7, 22)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(40, 13)
        Me.Label51.TabIndex = 9
        Me.Label51.Text = "Código"
        '
        'cmb_codigo_pos
        '
        Me.cmb_codigo_pos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_codigo_pos.FormattingEnabled = True
        Me.cmb_codigo_pos.Location = New System.Drawing.Point(61, 21)
        Me.cmb_codigo_pos.Name = "cmb_codigo_pos"
        Me.cmb_codigo_pos.Size = New System.Drawing.Size(140, 21)
        Me.cmb_codigo_pos.TabIndex = 8
        '
        'dt_data
        '
        Me.dt_data.Enabled = False
        Me.dt_data.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data.Location = New System.Drawing.Point(306, 21)
        Me.dt_data.Name = "dt_data"
        Me.dt_data.Size = New System.Drawing.Size(110, 20)
        Me.dt_data.TabIndex = 18
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.White
        Me.GroupBox9.Controls.Add(Me.dbg_assistencia)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 233)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(1160, 127)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Assistência"
        '
        'dbg_assistencia
        '
        Me.dbg_assistencia.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_assistencia.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dbg_assistencia.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_assistencia.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column18, Me.Column19, Me.Column20, Me.Column21, Me.Column22, Me.Column23, Me.Column24, Me.Column25})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_assistencia.DefaultCellStyle = DataGridViewCellStyle9
        Me.dbg_assistencia.Location = New System.Drawing.Point(8, 20)
        Me.dbg_assistencia.Name = "dbg_assistencia"
        Me.dbg_assistencia.RowHeadersVisible = False
        Me.dbg_assistencia.Size = New System.Drawing.Size(1136, 94)
        Me.dbg_assistencia.TabIndex = 0
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.White
        Me.GroupBox8.Controls.Add(Me.dbg_montagem)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 113)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(1160, 119)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Montagem"
        '
        'dbg_montagem
        '
        Me.dbg_montagem.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_montagem.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dbg_montagem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_montagem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column14, Me.Column15, Me.Column16, Me.Column17})
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_montagem.DefaultCellStyle = DataGridViewCellStyle11
        Me.dbg_montagem.Location = New System.Drawing.Point(10, 19)
        Me.dbg_montagem.Name = "dbg_montagem"
        Me.dbg_montagem.RowHeadersVisible = False
        Me.dbg_montagem.Size = New System.Drawing.Size(1136, 93)
        Me.dbg_montagem.TabIndex = 0
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.White
        Me.GroupBox7.Controls.Add(Me.dbg_perda_produto)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(1160, 108)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Perda de Produto"
        '
        'dbg_perda_produto
        '
        Me.dbg_perda_produto.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_perda_produto.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dbg_perda_produto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_perda_produto.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column10, Me.Column11, Me.Column12, Me.Column13})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_perda_produto.DefaultCellStyle = DataGridViewCellStyle2
        Me.dbg_perda_produto.Location = New System.Drawing.Point(8, 20)
        Me.dbg_perda_produto.Name = "dbg_perda_produto"
        Me.dbg_perda_produto.RowHeadersVisible = False
        Me.dbg_perda_produto.Size = New System.Drawing.Size(1136, 79)
        Me.dbg_perda_produto.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1176, 458)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Notas Fiscais"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.White
        Me.GroupBox6.Controls.Add(Me.dbg_saida)
        Me.GroupBox6.Controls.Add(Me.Label42)
        Me.GroupBox6.Controls.Add(Me.cmb_nfe_saida)
        Me.GroupBox6.Controls.Add(Me.Label44)
        Me.GroupBox6.Controls.Add(Me.dt_emissao_saida)
        Me.GroupBox6.Controls.Add(Me.Label50)
        Me.GroupBox6.Controls.Add(Me.Label45)
        Me.GroupBox6.Controls.Add(Me.Label46)
        Me.GroupBox6.Controls.Add(Me.txt_lote)
        Me.GroupBox6.Controls.Add(Me.Label47)
        Me.GroupBox6.Controls.Add(Me.txt_protocolo_saida)
        Me.GroupBox6.Controls.Add(Me.txt_chave_acesso_saida)
        Me.GroupBox6.Controls.Add(Me.txt_xml_saida)
        Me.GroupBox6.Controls.Add(Me.Label48)
        Me.GroupBox6.Controls.Add(Me.Label49)
        Me.GroupBox6.Controls.Add(Me.txt_valor_imposto)
        Me.GroupBox6.Controls.Add(Me.txt_valor_nfe)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(7, 207)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(1161, 216)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Saída"
        '
        'dbg_saida
        '
        Me.dbg_saida.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_saida.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dbg_saida.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_saida.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.Column9})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_saida.DefaultCellStyle = DataGridViewCellStyle4
        Me.dbg_saida.Location = New System.Drawing.Point(10, 102)
        Me.dbg_saida.Name = "dbg_saida"
        Me.dbg_saida.Size = New System.Drawing.Size(1133, 99)
        Me.dbg_saida.TabIndex = 25
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Produto"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 460
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Quantidade"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 105
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Valor Unitário"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 110
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Valor Total"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 110
        '
        'Column9
        '
        Me.Column9.HeaderText = "Ambiente"
        Me.Column9.Name = "Column9"
        Me.Column9.Width = 302
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(35, 24)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(45, 13)
        Me.Label42.TabIndex = 13
        Me.Label42.Text = "N° NF.e"
        '
        'cmb_nfe_saida
        '
        Me.cmb_nfe_saida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_nfe_saida.FormattingEnabled = True
        Me.cmb_nfe_saida.Location = New System.Drawing.Point(83, 20)
        Me.cmb_nfe_saida.Name = "cmb_nfe_saida"
        Me.cmb_nfe_saida.Size = New System.Drawing.Size(140, 21)
        Me.cmb_nfe_saida.TabIndex = 12
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(270, 24)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(72, 13)
        Me.Label44.TabIndex = 19
        Me.Label44.Text = "Data Emissão"
        '
        'dt_emissao_saida
        '
        Me.dt_emissao_saida.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_emissao_saida.Location = New System.Drawing.Point(345, 20)
        Me.dt_emissao_saida.Name = "dt_emissao_saida"
        Me.dt_emissao_saida.Size = New System.Drawing.Size(110, 20)
        Me.dt_emissao_saida.TabIndex = 24
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(950, 53)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(28, 13)
        Me.Label50.TabIndex = 3
        Me.Label50.Text = "Lote"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(550, 50)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(52, 13)
        Me.Label45.TabIndex = 3
        Me.Label45.Text = "Protocolo"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(7, 51)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(76, 13)
        Me.Label46.TabIndex = 3
        Me.Label46.Text = "Chave Acesso"
        '
        'txt_lote
        '
        Me.txt_lote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_lote.Enabled = False
        Me.txt_lote.Location = New System.Drawing.Point(980, 50)
        Me.txt_lote.Name = "txt_lote"
        Me.txt_lote.Size = New System.Drawing.Size(165, 20)
        Me.txt_lote.TabIndex = 5
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(494, 24)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(29, 13)
        Me.Label47.TabIndex = 3
        Me.Label47.Text = "XML"
        '
        'txt_protocolo_saida
        '
        Me.txt_protocolo_saida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_protocolo_saida.Enabled = False
        Me.txt_protocolo_saida.Location = New System.Drawing.Point(604, 47)
        Me.txt_protocolo_saida.Name = "txt_protocolo_saida"
        Me.txt_protocolo_saida.Size = New System.Drawing.Size(328, 20)
        Me.txt_protocolo_saida.TabIndex = 5
        '
        'txt_chave_acesso_saida
        '
        Me.txt_chave_acesso_saida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_chave_acesso_saida.Enabled = False
        Me.txt_chave_acesso_saida.Location = New System.Drawing.Point(84, 47)
        Me.txt_chave_acesso_saida.Name = "txt_chave_acesso_saida"
        Me.txt_chave_acesso_saida.Size = New System.Drawing.Size(435, 20)
        Me.txt_chave_acesso_saida.TabIndex = 5
        '
        'txt_xml_saida
        '
        Me.txt_xml_saida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_xml_saida.Enabled = False
        Me.txt_xml_saida.Location = New System.Drawing.Point(526, 21)
        Me.txt_xml_saida.Name = "txt_xml_saida"
        Me.txt_xml_saida.Size = New System.Drawing.Size(619, 20)
        Me.txt_xml_saida.TabIndex = 5
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(272, 76)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(71, 13)
        Me.Label48.TabIndex = 3
        Me.Label48.Text = "Valor Imposto"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(22, 77)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(57, 13)
        Me.Label49.TabIndex = 3
        Me.Label49.Text = "Valor NF.e"
        '
        'txt_valor_imposto
        '
        Me.txt_valor_imposto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_imposto.Enabled = False
        Me.txt_valor_imposto.Location = New System.Drawing.Point(345, 73)
        Me.txt_valor_imposto.Name = "txt_valor_imposto"
        Me.txt_valor_imposto.Size = New System.Drawing.Size(153, 20)
        Me.txt_valor_imposto.TabIndex = 4
        '
        'txt_valor_nfe
        '
        Me.txt_valor_nfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_nfe.Enabled = False
        Me.txt_valor_nfe.Location = New System.Drawing.Point(83, 74)
        Me.txt_valor_nfe.Name = "txt_valor_nfe"
        Me.txt_valor_nfe.Size = New System.Drawing.Size(136, 20)
        Me.txt_valor_nfe.TabIndex = 4
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.White
        Me.GroupBox5.Controls.Add(Me.dbg_entrada)
        Me.GroupBox5.Controls.Add(Me.Label36)
        Me.GroupBox5.Controls.Add(Me.cmb_n_nfe)
        Me.GroupBox5.Controls.Add(Me.Label37)
        Me.GroupBox5.Controls.Add(Me.dt_emissao)
        Me.GroupBox5.Controls.Add(Me.Label40)
        Me.GroupBox5.Controls.Add(Me.Label39)
        Me.GroupBox5.Controls.Add(Me.Label38)
        Me.GroupBox5.Controls.Add(Me.txt_protocolo)
        Me.GroupBox5.Controls.Add(Me.txt_chave_acesso_ent)
        Me.GroupBox5.Controls.Add(Me.txt_xml)
        Me.GroupBox5.Controls.Add(Me.Label43)
        Me.GroupBox5.Controls.Add(Me.Label41)
        Me.GroupBox5.Controls.Add(Me.txt_valor)
        Me.GroupBox5.Controls.Add(Me.txt_id_fornecedor)
        Me.GroupBox5.Controls.Add(Me.txt_fornecedor)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(7, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1161, 214)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Entrada"
        '
        'dbg_entrada
        '
        Me.dbg_entrada.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_entrada.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dbg_entrada.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_entrada.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column5, Me.Column6, Me.Column7, Me.Column8})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_entrada.DefaultCellStyle = DataGridViewCellStyle6
        Me.dbg_entrada.Location = New System.Drawing.Point(10, 102)
        Me.dbg_entrada.Name = "dbg_entrada"
        Me.dbg_entrada.Size = New System.Drawing.Size(1133, 102)
        Me.dbg_entrada.TabIndex = 25
        '
        'Column5
        '
        Me.Column5.HeaderText = "Produto"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 874
        '
        'Column6
        '
        Me.Column6.HeaderText = "Quantidade"
        Me.Column6.Name = "Column6"
        Me.Column6.Width = 105
        '
        'Column7
        '
        Me.Column7.HeaderText = "Valor Unitário"
        Me.Column7.Name = "Column7"
        Me.Column7.Visible = False
        Me.Column7.Width = 110
        '
        'Column8
        '
        Me.Column8.HeaderText = "Total"
        Me.Column8.Name = "Column8"
        Me.Column8.Width = 110
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(35, 22)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(45, 13)
        Me.Label36.TabIndex = 13
        Me.Label36.Text = "N° NF.e"
        '
        'cmb_n_nfe
        '
        Me.cmb_n_nfe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_n_nfe.FormattingEnabled = True
        Me.cmb_n_nfe.Location = New System.Drawing.Point(83, 20)
        Me.cmb_n_nfe.Name = "cmb_n_nfe"
        Me.cmb_n_nfe.Size = New System.Drawing.Size(140, 21)
        Me.cmb_n_nfe.TabIndex = 12
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(270, 23)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(72, 13)
        Me.Label37.TabIndex = 19
        Me.Label37.Text = "Data Emissão"
        '
        'dt_emissao
        '
        Me.dt_emissao.Enabled = False
        Me.dt_emissao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_emissao.Location = New System.Drawing.Point(345, 20)
        Me.dt_emissao.Name = "dt_emissao"
        Me.dt_emissao.Size = New System.Drawing.Size(110, 20)
        Me.dt_emissao.TabIndex = 24
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(548, 50)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(52, 13)
        Me.Label40.TabIndex = 3
        Me.Label40.Text = "Protocolo"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(4, 51)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(76, 13)
        Me.Label39.TabIndex = 3
        Me.Label39.Text = "Chave Acesso"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(494, 25)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(29, 13)
        Me.Label38.TabIndex = 3
        Me.Label38.Text = "XML"
        '
        'txt_protocolo
        '
        Me.txt_protocolo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_protocolo.Enabled = False
        Me.txt_protocolo.Location = New System.Drawing.Point(604, 47)
        Me.txt_protocolo.Name = "txt_protocolo"
        Me.txt_protocolo.Size = New System.Drawing.Size(541, 20)
        Me.txt_protocolo.TabIndex = 5
        '
        'txt_chave_acesso_ent
        '
        Me.txt_chave_acesso_ent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_chave_acesso_ent.Enabled = False
        Me.txt_chave_acesso_ent.Location = New System.Drawing.Point(83, 47)
        Me.txt_chave_acesso_ent.Name = "txt_chave_acesso_ent"
        Me.txt_chave_acesso_ent.Size = New System.Drawing.Size(436, 20)
        Me.txt_chave_acesso_ent.TabIndex = 5
        '
        'txt_xml
        '
        Me.txt_xml.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_xml.Enabled = False
        Me.txt_xml.Location = New System.Drawing.Point(526, 21)
        Me.txt_xml.Name = "txt_xml"
        Me.txt_xml.Size = New System.Drawing.Size(619, 20)
        Me.txt_xml.TabIndex = 5
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(955, 77)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(31, 13)
        Me.Label43.TabIndex = 3
        Me.Label43.Text = "Valor"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(20, 76)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(61, 13)
        Me.Label41.TabIndex = 3
        Me.Label41.Text = "Fornecedor"
        '
        'txt_valor
        '
        Me.txt_valor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor.Enabled = False
        Me.txt_valor.Location = New System.Drawing.Point(989, 74)
        Me.txt_valor.Name = "txt_valor"
        Me.txt_valor.Size = New System.Drawing.Size(153, 20)
        Me.txt_valor.TabIndex = 4
        '
        'txt_id_fornecedor
        '
        Me.txt_id_fornecedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_fornecedor.Enabled = False
        Me.txt_id_fornecedor.Location = New System.Drawing.Point(84, 73)
        Me.txt_id_fornecedor.Name = "txt_id_fornecedor"
        Me.txt_id_fornecedor.Size = New System.Drawing.Size(116, 20)
        Me.txt_id_fornecedor.TabIndex = 4
        '
        'txt_fornecedor
        '
        Me.txt_fornecedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_fornecedor.Enabled = False
        Me.txt_fornecedor.Location = New System.Drawing.Point(206, 74)
        Me.txt_fornecedor.Name = "txt_fornecedor"
        Me.txt_fornecedor.Size = New System.Drawing.Size(718, 20)
        Me.txt_fornecedor.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1176, 458)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Informações Iniciais"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.bt_atualizar_custo)
        Me.GroupBox3.Controls.Add(Me.dbg_produto_adquirido)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 166)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1142, 262)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Produtos Adquiridos"
        '
        'bt_atualizar_custo
        '
        Me.bt_atualizar_custo.BackColor = System.Drawing.Color.White
        Me.bt_atualizar_custo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.bt_atualizar_custo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_atualizar_custo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_atualizar_custo.Location = New System.Drawing.Point(1031, 84)
        Me.bt_atualizar_custo.Name = "bt_atualizar_custo"
        Me.bt_atualizar_custo.Size = New System.Drawing.Size(103, 35)
        Me.bt_atualizar_custo.TabIndex = 1
        Me.bt_atualizar_custo.Text = "Atualizar Custo"
        Me.bt_atualizar_custo.UseVisualStyleBackColor = False
        Me.bt_atualizar_custo.Visible = False
        '
        'dbg_produto_adquirido
        '
        Me.dbg_produto_adquirido.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_produto_adquirido.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dbg_produto_adquirido.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_produto_adquirido.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.custo, Me.id_interno})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_produto_adquirido.DefaultCellStyle = DataGridViewCellStyle12
        Me.dbg_produto_adquirido.Location = New System.Drawing.Point(9, 20)
        Me.dbg_produto_adquirido.Name = "dbg_produto_adquirido"
        Me.dbg_produto_adquirido.Size = New System.Drawing.Size(1125, 266)
        Me.dbg_produto_adquirido.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "Código Produto"
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        Me.Column2.HeaderText = "Quantidade"
        Me.Column2.Name = "Column2"
        '
        'Column3
        '
        Me.Column3.HeaderText = "Produto"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 660
        '
        'Column4
        '
        Me.Column4.HeaderText = "Valor Vendido"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 115
        '
        'custo
        '
        Me.custo.HeaderText = "Custo"
        Me.custo.Name = "custo"
        Me.custo.Visible = False
        '
        'id_interno
        '
        Me.id_interno.HeaderText = "ID.Int."
        Me.id_interno.Name = "id_interno"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.dt_atendimento)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.txt_perspectiva_investimento)
        Me.GroupBox2.Controls.Add(Me.txt_id_arquiteto)
        Me.GroupBox2.Controls.Add(Me.txt_conhecimento_loja)
        Me.GroupBox2.Controls.Add(Me.txt_arquiteto)
        Me.GroupBox2.Controls.Add(Me.txt_vendedor)
        Me.GroupBox2.Controls.Add(Me.txt_id_vendedor)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1142, 144)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Atendimento"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label35)
        Me.GroupBox4.Controls.Add(Me.Label34)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.dt_fechamento)
        Me.GroupBox4.Controls.Add(Me.dt_apresentacao)
        Me.GroupBox4.Controls.Add(Me.dt_medicao)
        Me.GroupBox4.Location = New System.Drawing.Point(920, 19)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(214, 119)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Data"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(20, 78)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(66, 13)
        Me.Label35.TabIndex = 13
        Me.Label35.Text = "Fechamento"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(12, 53)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(73, 13)
        Me.Label34.TabIndex = 13
        Me.Label34.Text = "Apresentação"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(38, 26)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(48, 13)
        Me.Label33.TabIndex = 13
        Me.Label33.Text = "Medição"
        '
        'dt_fechamento
        '
        Me.dt_fechamento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_fechamento.Location = New System.Drawing.Point(89, 75)
        Me.dt_fechamento.Name = "dt_fechamento"
        Me.dt_fechamento.Size = New System.Drawing.Size(110, 20)
        Me.dt_fechamento.TabIndex = 20
        '
        'dt_apresentacao
        '
        Me.dt_apresentacao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_apresentacao.Location = New System.Drawing.Point(89, 49)
        Me.dt_apresentacao.Name = "dt_apresentacao"
        Me.dt_apresentacao.Size = New System.Drawing.Size(110, 20)
        Me.dt_apresentacao.TabIndex = 20
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(12, 20)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(92, 13)
        Me.Label28.TabIndex = 19
        Me.Label28.Text = "Data Atendimento"
        '
        'dt_atendimento
        '
        Me.dt_atendimento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_atendimento.Location = New System.Drawing.Point(107, 16)
        Me.dt_atendimento.Name = "dt_atendimento"
        Me.dt_atendimento.Size = New System.Drawing.Size(110, 20)
        Me.dt_atendimento.TabIndex = 20
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(4, 115)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(126, 13)
        Me.Label32.TabIndex = 30
        Me.Label32.Text = "Perspectiva Investimento"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(31, 85)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(98, 13)
        Me.Label31.TabIndex = 30
        Me.Label31.Text = "Conhecimento Loja"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(79, 55)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(49, 13)
        Me.Label30.TabIndex = 30
        Me.Label30.Text = "Arquiteto"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(300, 22)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(53, 13)
        Me.Label29.TabIndex = 30
        Me.Label29.Text = "Vendedor"
        '
        'txt_perspectiva_investimento
        '
        Me.txt_perspectiva_investimento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_perspectiva_investimento.Enabled = False
        Me.txt_perspectiva_investimento.Location = New System.Drawing.Point(132, 112)
        Me.txt_perspectiva_investimento.Name = "txt_perspectiva_investimento"
        Me.txt_perspectiva_investimento.Size = New System.Drawing.Size(100, 20)
        Me.txt_perspectiva_investimento.TabIndex = 31
        '
        'txt_id_arquiteto
        '
        Me.txt_id_arquiteto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_arquiteto.Enabled = False
        Me.txt_id_arquiteto.Location = New System.Drawing.Point(132, 52)
        Me.txt_id_arquiteto.Name = "txt_id_arquiteto"
        Me.txt_id_arquiteto.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_arquiteto.TabIndex = 29
        '
        'txt_conhecimento_loja
        '
        Me.txt_conhecimento_loja.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_conhecimento_loja.Enabled = False
        Me.txt_conhecimento_loja.Location = New System.Drawing.Point(132, 82)
        Me.txt_conhecimento_loja.Name = "txt_conhecimento_loja"
        Me.txt_conhecimento_loja.Size = New System.Drawing.Size(503, 20)
        Me.txt_conhecimento_loja.TabIndex = 31
        '
        'txt_arquiteto
        '
        Me.txt_arquiteto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_arquiteto.Enabled = False
        Me.txt_arquiteto.Location = New System.Drawing.Point(228, 52)
        Me.txt_arquiteto.Name = "txt_arquiteto"
        Me.txt_arquiteto.Size = New System.Drawing.Size(407, 20)
        Me.txt_arquiteto.TabIndex = 31
        '
        'txt_vendedor
        '
        Me.txt_vendedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_vendedor.Enabled = False
        Me.txt_vendedor.Location = New System.Drawing.Point(481, 19)
        Me.txt_vendedor.Name = "txt_vendedor"
        Me.txt_vendedor.Size = New System.Drawing.Size(433, 20)
        Me.txt_vendedor.TabIndex = 31
        '
        'txt_id_vendedor
        '
        Me.txt_id_vendedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_vendedor.Enabled = False
        Me.txt_id_vendedor.Location = New System.Drawing.Point(357, 19)
        Me.txt_id_vendedor.Name = "txt_id_vendedor"
        Me.txt_id_vendedor.Size = New System.Drawing.Size(116, 20)
        Me.txt_id_vendedor.TabIndex = 29
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.txt_condicao_pag)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.txt_id_condicao_pag)
        Me.GroupBox1.Controls.Add(Me.txt_pagamento)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.txt_id_pagamento)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.txt_imposto_nfe_saida)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.txt_comissao_outras)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.txt_valor_nfe_saida)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.txt_custo_adicional)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.txt_valor_nfe_entrada)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.txt_comissao_montador)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.txt_comissao_arquiteto)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.txt_comissao_vendedor)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.txt_valor_parcela)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.txt_valor_entrada)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txt_venda_liquida)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txt_juros_pagos)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txt_indice_financeira)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txt_valor_venda_bruto)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(1164, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1142, 144)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Valores"
        Me.GroupBox1.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(543, 20)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(106, 23)
        Me.Button1.TabIndex = 35
        Me.Button1.Text = "Alterar Indice"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'txt_condicao_pag
        '
        Me.txt_condicao_pag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_condicao_pag.Enabled = False
        Me.txt_condicao_pag.ForeColor = System.Drawing.Color.Black
        Me.txt_condicao_pag.Location = New System.Drawing.Point(821, 113)
        Me.txt_condicao_pag.Name = "txt_condicao_pag"
        Me.txt_condicao_pag.Size = New System.Drawing.Size(287, 20)
        Me.txt_condicao_pag.TabIndex = 34
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(554, 112)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(109, 13)
        Me.Label27.TabIndex = 33
        Me.Label27.Text = "Condição Pagamento"
        '
        'txt_id_condicao_pag
        '
        Me.txt_id_condicao_pag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_condicao_pag.Enabled = False
        Me.txt_id_condicao_pag.ForeColor = System.Drawing.Color.Black
        Me.txt_id_condicao_pag.Location = New System.Drawing.Point(686, 113)
        Me.txt_id_condicao_pag.Name = "txt_id_condicao_pag"
        Me.txt_id_condicao_pag.Size = New System.Drawing.Size(116, 20)
        Me.txt_id_condicao_pag.TabIndex = 32
        '
        'txt_pagamento
        '
        Me.txt_pagamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_pagamento.Enabled = False
        Me.txt_pagamento.ForeColor = System.Drawing.Color.Black
        Me.txt_pagamento.Location = New System.Drawing.Point(293, 115)
        Me.txt_pagamento.Name = "txt_pagamento"
        Me.txt_pagamento.Size = New System.Drawing.Size(244, 20)
        Me.txt_pagamento.TabIndex = 31
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(9, 115)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(108, 13)
        Me.Label26.TabIndex = 30
        Me.Label26.Text = "Forma de Pagamento"
        '
        'txt_id_pagamento
        '
        Me.txt_id_pagamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_pagamento.Enabled = False
        Me.txt_id_pagamento.ForeColor = System.Drawing.Color.Black
        Me.txt_id_pagamento.Location = New System.Drawing.Point(141, 113)
        Me.txt_id_pagamento.Name = "txt_id_pagamento"
        Me.txt_id_pagamento.Size = New System.Drawing.Size(116, 20)
        Me.txt_id_pagamento.TabIndex = 29
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(818, 91)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(144, 13)
        Me.Label25.TabIndex = 28
        Me.Label25.Text = "Valor Imposto de NF.e Saída"
        '
        'txt_imposto_nfe_saida
        '
        Me.txt_imposto_nfe_saida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_imposto_nfe_saida.Enabled = False
        Me.txt_imposto_nfe_saida.ForeColor = System.Drawing.Color.Black
        Me.txt_imposto_nfe_saida.Location = New System.Drawing.Point(989, 88)
        Me.txt_imposto_nfe_saida.Name = "txt_imposto_nfe_saida"
        Me.txt_imposto_nfe_saida.Size = New System.Drawing.Size(119, 20)
        Me.txt_imposto_nfe_saida.TabIndex = 27
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(936, 63)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(38, 13)
        Me.Label24.TabIndex = 26
        Me.Label24.Text = "Outras"
        '
        'txt_comissao_outras
        '
        Me.txt_comissao_outras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_comissao_outras.Enabled = False
        Me.txt_comissao_outras.ForeColor = System.Drawing.Color.Black
        Me.txt_comissao_outras.Location = New System.Drawing.Point(993, 63)
        Me.txt_comissao_outras.Name = "txt_comissao_outras"
        Me.txt_comissao_outras.Size = New System.Drawing.Size(116, 20)
        Me.txt_comissao_outras.TabIndex = 25
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(554, 88)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(86, 13)
        Me.Label23.TabIndex = 24
        Me.Label23.Text = "Valor NFe Saída"
        '
        'txt_valor_nfe_saida
        '
        Me.txt_valor_nfe_saida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_nfe_saida.Enabled = False
        Me.txt_valor_nfe_saida.ForeColor = System.Drawing.Color.Black
        Me.txt_valor_nfe_saida.Location = New System.Drawing.Point(686, 88)
        Me.txt_valor_nfe_saida.Name = "txt_valor_nfe_saida"
        Me.txt_valor_nfe_saida.Size = New System.Drawing.Size(116, 20)
        Me.txt_valor_nfe_saida.TabIndex = 23
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(289, 88)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(107, 13)
        Me.Label22.TabIndex = 22
        Me.Label22.Text = "Valor Custo Adicional"
        '
        'txt_custo_adicional
        '
        Me.txt_custo_adicional.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_custo_adicional.Enabled = False
        Me.txt_custo_adicional.ForeColor = System.Drawing.Color.Black
        Me.txt_custo_adicional.Location = New System.Drawing.Point(421, 88)
        Me.txt_custo_adicional.Name = "txt_custo_adicional"
        Me.txt_custo_adicional.Size = New System.Drawing.Size(116, 20)
        Me.txt_custo_adicional.TabIndex = 21
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(9, 88)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(94, 13)
        Me.Label21.TabIndex = 20
        Me.Label21.Text = "Valor NFe Entrada"
        '
        'txt_valor_nfe_entrada
        '
        Me.txt_valor_nfe_entrada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_nfe_entrada.Enabled = False
        Me.txt_valor_nfe_entrada.ForeColor = System.Drawing.Color.Black
        Me.txt_valor_nfe_entrada.Location = New System.Drawing.Point(141, 86)
        Me.txt_valor_nfe_entrada.Name = "txt_valor_nfe_entrada"
        Me.txt_valor_nfe_entrada.Size = New System.Drawing.Size(116, 20)
        Me.txt_valor_nfe_entrada.TabIndex = 19
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(745, 63)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(52, 13)
        Me.Label20.TabIndex = 18
        Me.Label20.Text = "Montador"
        '
        'txt_comissao_montador
        '
        Me.txt_comissao_montador.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_comissao_montador.Enabled = False
        Me.txt_comissao_montador.ForeColor = System.Drawing.Color.Black
        Me.txt_comissao_montador.Location = New System.Drawing.Point(813, 63)
        Me.txt_comissao_montador.Name = "txt_comissao_montador"
        Me.txt_comissao_montador.Size = New System.Drawing.Size(116, 20)
        Me.txt_comissao_montador.TabIndex = 17
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(553, 65)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(49, 13)
        Me.Label19.TabIndex = 16
        Me.Label19.Text = "Arquiteto"
        '
        'txt_comissao_arquiteto
        '
        Me.txt_comissao_arquiteto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_comissao_arquiteto.Enabled = False
        Me.txt_comissao_arquiteto.ForeColor = System.Drawing.Color.Black
        Me.txt_comissao_arquiteto.Location = New System.Drawing.Point(611, 63)
        Me.txt_comissao_arquiteto.Name = "txt_comissao_arquiteto"
        Me.txt_comissao_arquiteto.Size = New System.Drawing.Size(116, 20)
        Me.txt_comissao_arquiteto.TabIndex = 15
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(289, 68)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 13)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "Vendedor"
        '
        'txt_comissao_vendedor
        '
        Me.txt_comissao_vendedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_comissao_vendedor.Enabled = False
        Me.txt_comissao_vendedor.ForeColor = System.Drawing.Color.Black
        Me.txt_comissao_vendedor.Location = New System.Drawing.Point(421, 65)
        Me.txt_comissao_vendedor.Name = "txt_comissao_vendedor"
        Me.txt_comissao_vendedor.Size = New System.Drawing.Size(116, 20)
        Me.txt_comissao_vendedor.TabIndex = 13
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(13, 68)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(112, 15)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "Valores de Comissões"
        '
        'txt_valor_parcela
        '
        Me.txt_valor_parcela.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_parcela.Enabled = False
        Me.txt_valor_parcela.ForeColor = System.Drawing.Color.Black
        Me.txt_valor_parcela.Location = New System.Drawing.Point(421, 42)
        Me.txt_valor_parcela.Name = "txt_valor_parcela"
        Me.txt_valor_parcela.Size = New System.Drawing.Size(116, 20)
        Me.txt_valor_parcela.TabIndex = 11
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(289, 42)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(70, 13)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "Valor Parcela"
        '
        'txt_valor_entrada
        '
        Me.txt_valor_entrada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_entrada.Enabled = False
        Me.txt_valor_entrada.ForeColor = System.Drawing.Color.Black
        Me.txt_valor_entrada.Location = New System.Drawing.Point(141, 41)
        Me.txt_valor_entrada.Name = "txt_valor_entrada"
        Me.txt_valor_entrada.Size = New System.Drawing.Size(116, 20)
        Me.txt_valor_entrada.TabIndex = 9
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(8, 42)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(71, 13)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "Valor Entrada"
        '
        'txt_venda_liquida
        '
        Me.txt_venda_liquida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_venda_liquida.Enabled = False
        Me.txt_venda_liquida.ForeColor = System.Drawing.Color.Black
        Me.txt_venda_liquida.Location = New System.Drawing.Point(993, 22)
        Me.txt_venda_liquida.Name = "txt_venda_liquida"
        Me.txt_venda_liquida.Size = New System.Drawing.Size(116, 20)
        Me.txt_venda_liquida.TabIndex = 7
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(859, 25)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(104, 13)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Valor Venda Líquida"
        '
        'txt_juros_pagos
        '
        Me.txt_juros_pagos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_juros_pagos.Enabled = False
        Me.txt_juros_pagos.ForeColor = System.Drawing.Color.Black
        Me.txt_juros_pagos.Location = New System.Drawing.Point(737, 21)
        Me.txt_juros_pagos.Name = "txt_juros_pagos"
        Me.txt_juros_pagos.Size = New System.Drawing.Size(116, 20)
        Me.txt_juros_pagos.TabIndex = 5
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(655, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Juros Pagos"
        '
        'txt_indice_financeira
        '
        Me.txt_indice_financeira.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_indice_financeira.ForeColor = System.Drawing.Color.Black
        Me.txt_indice_financeira.Location = New System.Drawing.Point(421, 20)
        Me.txt_indice_financeira.Name = "txt_indice_financeira"
        Me.txt_indice_financeira.Size = New System.Drawing.Size(116, 20)
        Me.txt_indice_financeira.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(289, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Indice Financeira"
        '
        'txt_valor_venda_bruto
        '
        Me.txt_valor_venda_bruto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_venda_bruto.Enabled = False
        Me.txt_valor_venda_bruto.ForeColor = System.Drawing.Color.Black
        Me.txt_valor_venda_bruto.Location = New System.Drawing.Point(141, 19)
        Me.txt_valor_venda_bruto.Name = "txt_valor_venda_bruto"
        Me.txt_valor_venda_bruto.Size = New System.Drawing.Size(116, 20)
        Me.txt_valor_venda_bruto.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(8, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(108, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Valor da Venda Bruto"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(31, 113)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1184, 484)
        Me.TabControl1.TabIndex = 0
        '
        'dt_previsao_entrega
        '
        Me.dt_previsao_entrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_previsao_entrega.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_previsao_entrega.Location = New System.Drawing.Point(727, 86)
        Me.dt_previsao_entrega.Name = "dt_previsao_entrega"
        Me.dt_previsao_entrega.Size = New System.Drawing.Size(140, 20)
        Me.dt_previsao_entrega.TabIndex = 24
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(1076, 604)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 6
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_pesquisar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.White
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(799, 603)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(135, 45)
        Me.bt_pesquisar.TabIndex = 4
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_pesquisar.UseVisualStyleBackColor = False
        '
        'bt_limpar
        '
        Me.bt_limpar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_limpar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_limpar.ForeColor = System.Drawing.Color.White
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(938, 604)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(135, 45)
        Me.bt_limpar.TabIndex = 27
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_limpar.UseVisualStyleBackColor = False
        '
        'bt_altera_data_entrega
        '
        Me.bt_altera_data_entrega.BackColor = System.Drawing.Color.White
        Me.bt_altera_data_entrega.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_altera_data_entrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_altera_data_entrega.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_altera_data_entrega.Location = New System.Drawing.Point(872, 84)
        Me.bt_altera_data_entrega.Name = "bt_altera_data_entrega"
        Me.bt_altera_data_entrega.Size = New System.Drawing.Size(106, 22)
        Me.bt_altera_data_entrega.TabIndex = 28
        Me.bt_altera_data_entrega.Text = "Altera entrega"
        Me.bt_altera_data_entrega.UseVisualStyleBackColor = False
        Me.bt_altera_data_entrega.Visible = False
        '
        'Column10
        '
        Me.Column10.HeaderText = "Produto"
        Me.Column10.Name = "Column10"
        Me.Column10.Width = 475
        '
        'Column11
        '
        Me.Column11.HeaderText = "Quantidade"
        Me.Column11.Name = "Column11"
        '
        'Column12
        '
        Me.Column12.HeaderText = "Usuário"
        Me.Column12.Name = "Column12"
        Me.Column12.Width = 109
        '
        'Column13
        '
        Me.Column13.HeaderText = "Motivo"
        Me.Column13.Name = "Column13"
        Me.Column13.Width = 443
        '
        'Column14
        '
        Me.Column14.HeaderText = "Código Montagem"
        Me.Column14.Name = "Column14"
        Me.Column14.Width = 105
        '
        'Column15
        '
        Me.Column15.HeaderText = "Equipe"
        Me.Column15.Name = "Column15"
        Me.Column15.Width = 510
        '
        'Column16
        '
        Me.Column16.HeaderText = "Ambiente"
        Me.Column16.Name = "Column16"
        Me.Column16.Width = 510
        '
        'Column17
        '
        Me.Column17.HeaderText = "Valor"
        Me.Column17.Name = "Column17"
        Me.Column17.Visible = False
        Me.Column17.Width = 110
        '
        'Column18
        '
        Me.Column18.HeaderText = "Código Assistência"
        Me.Column18.Name = "Column18"
        Me.Column18.Width = 70
        '
        'Column19
        '
        Me.Column19.HeaderText = "Data"
        Me.Column19.Name = "Column19"
        Me.Column19.Width = 80
        '
        'Column20
        '
        Me.Column20.HeaderText = "Usuário"
        Me.Column20.Name = "Column20"
        '
        'Column21
        '
        Me.Column21.HeaderText = "Produto"
        Me.Column21.Name = "Column21"
        Me.Column21.Width = 200
        '
        'Column22
        '
        Me.Column22.HeaderText = "Defeito"
        Me.Column22.Name = "Column22"
        '
        'Column23
        '
        Me.Column23.HeaderText = "Status"
        Me.Column23.Name = "Column23"
        Me.Column23.Width = 80
        '
        'Column24
        '
        Me.Column24.HeaderText = "Solicitante"
        Me.Column24.Name = "Column24"
        '
        'Column25
        '
        Me.Column25.HeaderText = "Observação"
        Me.Column25.Name = "Column25"
        Me.Column25.Width = 400
        '
        'frm_rel_apura_resultado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1244, 750)
        Me.Controls.Add(Me.bt_altera_data_entrega)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.dt_venda)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.dt_previsao_entrega)
        Me.Controls.Add(Me.dt_previsao_montagem)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.dt_previsao_chegada)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.dt_pedido_fabrica)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_nota_entrada)
        Me.Controls.Add(Me.cmb_nota_entrada)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cmb_pos_venda)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmb_codigo_assistencia)
        Me.Controls.Add(Me.lbl)
        Me.Controls.Add(Me.cmb_nota_saida)
        Me.Controls.Add(Me.txt_codigo_atendimento)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_nome_cliente)
        Me.Controls.Add(Me.txt_id_cliente)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_codigo_venda)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_rel_apura_resultado"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Relação de Apuração de Resultados"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        CType(Me.dbg_assistencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.dbg_montagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.dbg_perda_produto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.dbg_saida, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.dbg_entrada, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.dbg_produto_adquirido, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
