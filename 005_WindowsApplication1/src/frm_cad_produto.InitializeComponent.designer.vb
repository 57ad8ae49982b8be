Partial Class frm_cad_produto
    Inherits System.Windows.Forms.Form

    'Observação: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.cmb_ccusto = New System.Windows.Forms.ComboBox()
        Me.txt_ccusto = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txt_codigo_produto_fornecedor = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txt_peso_liquido = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txt_peso_bruto = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txt_data_cadastro = New System.Windows.Forms.DateTimePicker()
        Me.txt_ultima_qtde_comprado = New System.Windows.Forms.TextBox()
        Me.txt_ultimo_fornecedor = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txt_valor_ultima_compra = New System.Windows.Forms.TextBox()
        Me.txt_data_ultima_compra = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txt_data_ultima_venda = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txt_estoque_maximo = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txt_estoque_minimo = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txt_estoque_b = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txt_estoque_a = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txt_mais_icms = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt_valor_varejo = New System.Windows.Forms.TextBox()
        Me.txt_perc_varejo = New System.Windows.Forms.TextBox()
        Me.txt_valor_atacado = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txt_perc_atacado = New System.Windows.Forms.TextBox()
        Me.txt_valor_custos = New System.Windows.Forms.TextBox()
        Me.txt_mais_outros = New System.Windows.Forms.TextBox()
        Me.txt_mais_frete = New System.Windows.Forms.TextBox()
        Me.txt_mais_ipi = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txt_desconto_c = New System.Windows.Forms.TextBox()
        Me.txt_desconto_b = New System.Windows.Forms.TextBox()
        Me.txt_desconto_a = New System.Windows.Forms.TextBox()
        Me.txt_valor_base = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmb_sub_familia = New System.Windows.Forms.ComboBox()
        Me.txt_sub_familia = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmb_familia = New System.Windows.Forms.ComboBox()
        Me.txt_familia = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmb_produto_ativo = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_unidade_medida = New System.Windows.Forms.TextBox()
        Me.cmb_unidade_medida = New System.Windows.Forms.ComboBox()
        Me.txt_ncm = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_codigo_barras = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_descricao = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_codigo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.txt_aliq_cofins = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.cmb_sit_cofins = New System.Windows.Forms.ComboBox()
        Me.txt_sit_cofins = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.txt_aliq_PIS = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.cmb_sit_PIS = New System.Windows.Forms.ComboBox()
        Me.txt_sit_PIS = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.cmb_cfop = New System.Windows.Forms.ComboBox()
        Me.txt_cfop = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.cmb_descricao_origem_sit_icms = New System.Windows.Forms.ComboBox()
        Me.txt_descricao_origem_sit_icms = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.txt_sit_icms = New System.Windows.Forms.TextBox()
        Me.txt_red_icms = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txt_iva = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txt_aliquota_icms = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.cmb_sit_icms = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.cmb_sit_ipi = New System.Windows.Forms.ComboBox()
        Me.txt_sit_ipi = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txt_aliquota_ipi = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txt_classificacao_fiscal = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txt_classificacao_ipi = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.cmb_produto_planejado = New System.Windows.Forms.ComboBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.txt_garantia = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txt_quantidade_ref = New System.Windows.Forms.TextBox()
        Me.cmb_produto_ref = New System.Windows.Forms.ComboBox()
        Me.txt_produto_ref = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txt_medida_02 = New System.Windows.Forms.TextBox()
        Me.txt_medida_01 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txt_comissao_marceneiro = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.pct_caminho_imagem = New System.Windows.Forms.PictureBox()
        Me.bt_caminho_imagem = New System.Windows.Forms.Button()
        Me.txt_caminho_imagem = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txt_comissao = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txt_caracteristica = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txt_localizacao = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.cmb_fornecedor = New System.Windows.Forms.ComboBox()
        Me.txt_fornecedor = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_excluir = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.pct_caminho_imagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(161, 13)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(721, 440)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.cmb_ccusto)
        Me.TabPage1.Controls.Add(Me.txt_ccusto)
        Me.TabPage1.Controls.Add(Me.Label56)
        Me.TabPage1.Controls.Add(Me.txt_codigo_produto_fornecedor)
        Me.TabPage1.Controls.Add(Me.Label55)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.cmb_sub_familia)
        Me.TabPage1.Controls.Add(Me.txt_sub_familia)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.cmb_familia)
        Me.TabPage1.Controls.Add(Me.txt_familia)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.cmb_produto_ativo)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.txt_unidade_medida)
        Me.TabPage1.Controls.Add(Me.cmb_unidade_medida)
        Me.TabPage1.Controls.Add(Me.txt_ncm)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txt_codigo_barras)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txt_descricao)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txt_codigo)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Dados Gerais"
        '
        'cmb_ccusto
        '
        Me.cmb_ccusto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_ccusto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_ccusto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_ccusto.FormattingEnabled = True
        Me.cmb_ccusto.Location = New System.Drawing.Point(559, 59)
        Me.cmb_ccusto.Name = "cmb_ccusto"
        Me.cmb_ccusto.Size = New System.Drawing.Size(145, 21)
        Me.cmb_ccusto.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.cmb_ccusto, "Informe o centro de custo.")
        '
        'txt_ccusto
        '
        Me.txt_ccusto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_ccusto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_ccusto.Enabled = False
        Me.txt_ccusto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ccusto.Location = New System.Drawing.Point(496, 60)
        Me.txt_ccusto.Name = "txt_ccusto"
        Me.txt_ccusto.Size = New System.Drawing.Size(56, 20)
        Me.txt_ccusto.TabIndex = 8
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(449, 63)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(44, 13)
        Me.Label56.TabIndex = 34
        Me.Label56.Text = "C.Custo"
        '
        'txt_codigo_produto_fornecedor
        '
        Me.txt_codigo_produto_fornecedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_codigo_produto_fornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_codigo_produto_fornecedor.Location = New System.Drawing.Point(424, 36)
        Me.txt_codigo_produto_fornecedor.MaxLength = 20
        Me.txt_codigo_produto_fornecedor.Name = "txt_codigo_produto_fornecedor"
        Me.txt_codigo_produto_fornecedor.Size = New System.Drawing.Size(138, 20)
        Me.txt_codigo_produto_fornecedor.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txt_codigo_produto_fornecedor, "Informe o codigo do produto no fornecedor")
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(302, 39)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(119, 13)
        Me.Label55.TabIndex = 33
        Me.Label55.Text = "Cód produto fornecedor"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Controls.Add(Me.txt_peso_liquido)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.txt_peso_bruto)
        Me.GroupBox4.Controls.Add(Me.Label37)
        Me.GroupBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox4.Location = New System.Drawing.Point(405, 349)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(299, 47)
        Me.GroupBox4.TabIndex = 40
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Pesos"
        '
        'txt_peso_liquido
        '
        Me.txt_peso_liquido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_peso_liquido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_peso_liquido.Location = New System.Drawing.Point(171, 16)
        Me.txt_peso_liquido.Name = "txt_peso_liquido"
        Me.txt_peso_liquido.Size = New System.Drawing.Size(73, 20)
        Me.txt_peso_liquido.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.txt_peso_liquido, "Informe o peso liquido do produto")
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(124, 16)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(41, 13)
        Me.Label38.TabIndex = 2
        Me.Label38.Text = "Liquido"
        '
        'txt_peso_bruto
        '
        Me.txt_peso_bruto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_peso_bruto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_peso_bruto.Location = New System.Drawing.Point(44, 16)
        Me.txt_peso_bruto.Name = "txt_peso_bruto"
        Me.txt_peso_bruto.Size = New System.Drawing.Size(73, 20)
        Me.txt_peso_bruto.TabIndex = 41
        Me.ToolTip1.SetToolTip(Me.txt_peso_bruto, "Informe o peso bruto do produto")
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(6, 16)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(32, 13)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "Bruto"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.txt_data_cadastro)
        Me.GroupBox3.Controls.Add(Me.txt_ultima_qtde_comprado)
        Me.GroupBox3.Controls.Add(Me.txt_ultimo_fornecedor)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.txt_valor_ultima_compra)
        Me.GroupBox3.Controls.Add(Me.txt_data_ultima_compra)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.txt_data_ultima_venda)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(405, 200)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(299, 143)
        Me.GroupBox3.TabIndex = 33
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Informações do produto"
        '
        'txt_data_cadastro
        '
        Me.txt_data_cadastro.CustomFormat = "dd/mm/yyyy"
        Me.txt_data_cadastro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_data_cadastro.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txt_data_cadastro.Location = New System.Drawing.Point(149, 22)
        Me.txt_data_cadastro.Name = "txt_data_cadastro"
        Me.txt_data_cadastro.Size = New System.Drawing.Size(104, 20)
        Me.txt_data_cadastro.TabIndex = 34
        Me.txt_data_cadastro.Value = New Date(2011, 1, 27, 0, 0, 0, 0)
        '
        'txt_ultima_qtde_comprado
        '
        Me.txt_ultima_qtde_comprado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_ultima_qtde_comprado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ultima_qtde_comprado.ForeColor = System.Drawing.Color.Black
        Me.txt_ultima_qtde_comprado.Location = New System.Drawing.Point(149, 118)
        Me.txt_ultima_qtde_comprado.Name = "txt_ultima_qtde_comprado"
        Me.txt_ultima_qtde_comprado.Size = New System.Drawing.Size(104, 20)
        Me.txt_ultima_qtde_comprado.TabIndex = 39
        '
        'txt_ultimo_fornecedor
        '
        Me.txt_ultimo_fornecedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_ultimo_fornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ultimo_fornecedor.ForeColor = System.Drawing.Color.Black
        Me.txt_ultimo_fornecedor.Location = New System.Drawing.Point(149, 98)
        Me.txt_ultimo_fornecedor.Name = "txt_ultimo_fornecedor"
        Me.txt_ultimo_fornecedor.Size = New System.Drawing.Size(104, 20)
        Me.txt_ultimo_fornecedor.TabIndex = 38
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(3, 117)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(110, 13)
        Me.Label36.TabIndex = 9
        Me.Label36.Text = "Ultimo qtde comprado"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(3, 97)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(90, 13)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "Ultimo fornecedor"
        '
        'txt_valor_ultima_compra
        '
        Me.txt_valor_ultima_compra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_ultima_compra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_ultima_compra.ForeColor = System.Drawing.Color.Black
        Me.txt_valor_ultima_compra.Location = New System.Drawing.Point(149, 78)
        Me.txt_valor_ultima_compra.Name = "txt_valor_ultima_compra"
        Me.txt_valor_ultima_compra.Size = New System.Drawing.Size(104, 20)
        Me.txt_valor_ultima_compra.TabIndex = 37
        '
        'txt_data_ultima_compra
        '
        Me.txt_data_ultima_compra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_data_ultima_compra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_data_ultima_compra.ForeColor = System.Drawing.Color.Black
        Me.txt_data_ultima_compra.Location = New System.Drawing.Point(149, 59)
        Me.txt_data_ultima_compra.Name = "txt_data_ultima_compra"
        Me.txt_data_ultima_compra.Size = New System.Drawing.Size(104, 20)
        Me.txt_data_ultima_compra.TabIndex = 36
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(3, 77)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(114, 13)
        Me.Label34.TabIndex = 5
        Me.Label34.Text = "Valor da ultima compra"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(3, 58)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(113, 13)
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "Data da ultima compra"
        '
        'txt_data_ultima_venda
        '
        Me.txt_data_ultima_venda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_data_ultima_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_data_ultima_venda.ForeColor = System.Drawing.Color.Black
        Me.txt_data_ultima_venda.Location = New System.Drawing.Point(149, 40)
        Me.txt_data_ultima_venda.Name = "txt_data_ultima_venda"
        Me.txt_data_ultima_venda.Size = New System.Drawing.Size(104, 20)
        Me.txt_data_ultima_venda.TabIndex = 35
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(3, 39)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(118, 13)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "Data ultimo vencimento"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(3, 22)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(74, 13)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Data cadastro"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.txt_estoque_maximo)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.txt_estoque_minimo)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.txt_estoque_b)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.txt_estoque_a)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(404, 114)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(299, 83)
        Me.GroupBox2.TabIndex = 28
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dados estoque"
        '
        'txt_estoque_maximo
        '
        Me.txt_estoque_maximo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_estoque_maximo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_estoque_maximo.Location = New System.Drawing.Point(219, 44)
        Me.txt_estoque_maximo.Name = "txt_estoque_maximo"
        Me.txt_estoque_maximo.Size = New System.Drawing.Size(74, 20)
        Me.txt_estoque_maximo.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.txt_estoque_maximo, "Informe o estoque maximo do produto")
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Green
        Me.Label30.Location = New System.Drawing.Point(178, 47)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(27, 13)
        Me.Label30.TabIndex = 5
        Me.Label30.Text = "Max"
        '
        'txt_estoque_minimo
        '
        Me.txt_estoque_minimo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_estoque_minimo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_estoque_minimo.Location = New System.Drawing.Point(91, 47)
        Me.txt_estoque_minimo.Name = "txt_estoque_minimo"
        Me.txt_estoque_minimo.Size = New System.Drawing.Size(74, 20)
        Me.txt_estoque_minimo.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.txt_estoque_minimo, "Informe o estoque minimo do produto")
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Red
        Me.Label29.Location = New System.Drawing.Point(6, 47)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(67, 13)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "Estoque mín"
        '
        'txt_estoque_b
        '
        Me.txt_estoque_b.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_estoque_b.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_estoque_b.Location = New System.Drawing.Point(171, 19)
        Me.txt_estoque_b.Name = "txt_estoque_b"
        Me.txt_estoque_b.Size = New System.Drawing.Size(74, 20)
        Me.txt_estoque_b.TabIndex = 30
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(6, 19)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(46, 13)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "Estoque"
        '
        'txt_estoque_a
        '
        Me.txt_estoque_a.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_estoque_a.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_estoque_a.Location = New System.Drawing.Point(91, 18)
        Me.txt_estoque_a.Name = "txt_estoque_a"
        Me.txt_estoque_a.Size = New System.Drawing.Size(74, 20)
        Me.txt_estoque_a.TabIndex = 29
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.Label54)
        Me.GroupBox1.Controls.Add(Me.Label53)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.Label51)
        Me.GroupBox1.Controls.Add(Me.txt_mais_icms)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txt_valor_varejo)
        Me.GroupBox1.Controls.Add(Me.txt_perc_varejo)
        Me.GroupBox1.Controls.Add(Me.txt_valor_atacado)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.txt_perc_atacado)
        Me.GroupBox1.Controls.Add(Me.txt_valor_custos)
        Me.GroupBox1.Controls.Add(Me.txt_mais_outros)
        Me.GroupBox1.Controls.Add(Me.txt_mais_frete)
        Me.GroupBox1.Controls.Add(Me.txt_mais_ipi)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.txt_desconto_c)
        Me.GroupBox1.Controls.Add(Me.txt_desconto_b)
        Me.GroupBox1.Controls.Add(Me.txt_desconto_a)
        Me.GroupBox1.Controls.Add(Me.txt_valor_base)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(11, 111)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(306, 285)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Composição de Preço"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(301, 140)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(22, 13)
        Me.Label54.TabIndex = 96
        Me.Label54.Text = "(+)"
        Me.Label54.Visible = False
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(301, 164)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(22, 13)
        Me.Label53.TabIndex = 95
        Me.Label53.Text = "(+)"
        Me.Label53.Visible = False
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(301, 114)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(22, 13)
        Me.Label52.TabIndex = 94
        Me.Label52.Text = "(+)"
        Me.Label52.Visible = False
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(301, 92)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(22, 13)
        Me.Label51.TabIndex = 93
        Me.Label51.Text = "(+)"
        Me.Label51.Visible = False
        '
        'txt_mais_icms
        '
        Me.txt_mais_icms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_mais_icms.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_mais_icms.Location = New System.Drawing.Point(168, 112)
        Me.txt_mais_icms.Name = "txt_mais_icms"
        Me.txt_mais_icms.Size = New System.Drawing.Size(100, 20)
        Me.txt_mais_icms.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.txt_mais_icms, "Informe o percentual de ICMS")
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(34, 112)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(33, 13)
        Me.Label50.TabIndex = 91
        Me.Label50.Text = "ICMS"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(514, 92)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(19, 13)
        Me.Label27.TabIndex = 90
        Me.Label27.Text = "(-)"
        Me.Label27.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(514, 67)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(19, 13)
        Me.Label26.TabIndex = 89
        Me.Label26.Text = "(-)"
        Me.Label26.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(514, 44)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(19, 13)
        Me.Label14.TabIndex = 88
        Me.Label14.Text = "(-)"
        Me.Label14.Visible = False
        '
        'txt_valor_varejo
        '
        Me.txt_valor_varejo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_valor_varejo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_varejo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_varejo.Location = New System.Drawing.Point(168, 227)
        Me.txt_valor_varejo.Name = "txt_valor_varejo"
        Me.txt_valor_varejo.Size = New System.Drawing.Size(100, 20)
        Me.txt_valor_varejo.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.txt_valor_varejo, "Valor gerado, atravésdo valor de custo mais a margem de lucro")
        '
        'txt_perc_varejo
        '
        Me.txt_perc_varejo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_perc_varejo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_perc_varejo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_perc_varejo.Location = New System.Drawing.Point(168, 204)
        Me.txt_perc_varejo.Name = "txt_perc_varejo"
        Me.txt_perc_varejo.Size = New System.Drawing.Size(100, 20)
        Me.txt_perc_varejo.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.txt_perc_varejo, "Informe a margem de lucro")
        '
        'txt_valor_atacado
        '
        Me.txt_valor_atacado.Enabled = False
        Me.txt_valor_atacado.Location = New System.Drawing.Point(277, 147)
        Me.txt_valor_atacado.Name = "txt_valor_atacado"
        Me.txt_valor_atacado.Size = New System.Drawing.Size(100, 20)
        Me.txt_valor_atacado.TabIndex = 26
        Me.txt_valor_atacado.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(35, 204)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(45, 13)
        Me.Label25.TabIndex = 84
        Me.Label25.Text = "% Lucro"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(34, 227)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(63, 13)
        Me.Label24.TabIndex = 83
        Me.Label24.Text = "Valor varejo"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(317, 121)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(86, 13)
        Me.Label23.TabIndex = 65
        Me.Label23.Text = "Valor atacado" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label23.Visible = False
        '
        'txt_perc_atacado
        '
        Me.txt_perc_atacado.Enabled = False
        Me.txt_perc_atacado.Location = New System.Drawing.Point(278, 121)
        Me.txt_perc_atacado.Name = "txt_perc_atacado"
        Me.txt_perc_atacado.Size = New System.Drawing.Size(100, 20)
        Me.txt_perc_atacado.TabIndex = 24
        Me.txt_perc_atacado.Visible = False
        '
        'txt_valor_custos
        '
        Me.txt_valor_custos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_custos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_custos.Location = New System.Drawing.Point(168, 181)
        Me.txt_valor_custos.Name = "txt_valor_custos"
        Me.txt_valor_custos.Size = New System.Drawing.Size(100, 20)
        Me.txt_valor_custos.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.txt_valor_custos, "Valor de custo gerado através do valor base mais os percentuais de despesas e imp" & _
        "ostos.")
        '
        'txt_mais_outros
        '
        Me.txt_mais_outros.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_mais_outros.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_mais_outros.Location = New System.Drawing.Point(167, 158)
        Me.txt_mais_outros.Name = "txt_mais_outros"
        Me.txt_mais_outros.Size = New System.Drawing.Size(100, 20)
        Me.txt_mais_outros.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.txt_mais_outros, "Informe o percentual de outros. Pode ser usado por exemplo, para tarifa de cartão" & _
        ".")
        '
        'txt_mais_frete
        '
        Me.txt_mais_frete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_mais_frete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_mais_frete.Location = New System.Drawing.Point(168, 135)
        Me.txt_mais_frete.Name = "txt_mais_frete"
        Me.txt_mais_frete.Size = New System.Drawing.Size(100, 20)
        Me.txt_mais_frete.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.txt_mais_frete, "Informe o percentual de frete")
        '
        'txt_mais_ipi
        '
        Me.txt_mais_ipi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_mais_ipi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_mais_ipi.Location = New System.Drawing.Point(168, 90)
        Me.txt_mais_ipi.Name = "txt_mais_ipi"
        Me.txt_mais_ipi.Size = New System.Drawing.Size(100, 20)
        Me.txt_mais_ipi.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.txt_mais_ipi, "Informe o percentual de IPI")
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(317, 98)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(67, 13)
        Me.Label22.TabIndex = 78
        Me.Label22.Text = "% Atacado"
        Me.Label22.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(34, 184)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(34, 13)
        Me.Label21.TabIndex = 77
        Me.Label21.Text = "Custo"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(34, 158)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(38, 13)
        Me.Label20.TabIndex = 76
        Me.Label20.Text = "Outros"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(35, 135)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(31, 13)
        Me.Label19.TabIndex = 75
        Me.Label19.Text = "Frete"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(34, 88)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(20, 13)
        Me.Label17.TabIndex = 74
        Me.Label17.Text = "IPI"
        '
        'txt_desconto_c
        '
        Me.txt_desconto_c.Location = New System.Drawing.Point(408, 92)
        Me.txt_desconto_c.Name = "txt_desconto_c"
        Me.txt_desconto_c.Size = New System.Drawing.Size(100, 20)
        Me.txt_desconto_c.TabIndex = 18
        Me.txt_desconto_c.Visible = False
        '
        'txt_desconto_b
        '
        Me.txt_desconto_b.Location = New System.Drawing.Point(408, 67)
        Me.txt_desconto_b.Name = "txt_desconto_b"
        Me.txt_desconto_b.Size = New System.Drawing.Size(100, 20)
        Me.txt_desconto_b.TabIndex = 17
        Me.txt_desconto_b.Visible = False
        '
        'txt_desconto_a
        '
        Me.txt_desconto_a.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_desconto_a.Location = New System.Drawing.Point(167, 67)
        Me.txt_desconto_a.Name = "txt_desconto_a"
        Me.txt_desconto_a.Size = New System.Drawing.Size(100, 20)
        Me.txt_desconto_a.TabIndex = 16
        '
        'txt_valor_base
        '
        Me.txt_valor_base.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_valor_base.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_base.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_base.Location = New System.Drawing.Point(167, 43)
        Me.txt_valor_base.Name = "txt_valor_base"
        Me.txt_valor_base.Size = New System.Drawing.Size(100, 20)
        Me.txt_valor_base.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.txt_valor_base, "Informe o valor base do produto")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(247, 93)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 13)
        Me.Label13.TabIndex = 69
        Me.Label13.Text = "Desconto C"
        Me.Label13.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(246, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(73, 13)
        Me.Label12.TabIndex = 68
        Me.Label12.Text = "Desconto B"
        Me.Label12.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(32, 67)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 13)
        Me.Label11.TabIndex = 67
        Me.Label11.Text = "Desconto A"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(33, 43)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 13)
        Me.Label10.TabIndex = 66
        Me.Label10.Text = "Valor base "
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(8, 247)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(0, 13)
        Me.Label18.TabIndex = 30
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(189, 198)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(0, 13)
        Me.Label16.TabIndex = 28
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(189, 173)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(0, 13)
        Me.Label15.TabIndex = 27
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 106)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(0, 13)
        Me.Label9.TabIndex = 1
        '
        'cmb_sub_familia
        '
        Me.cmb_sub_familia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_sub_familia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_sub_familia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_sub_familia.FormattingEnabled = True
        Me.cmb_sub_familia.Location = New System.Drawing.Point(496, 83)
        Me.cmb_sub_familia.Name = "cmb_sub_familia"
        Me.cmb_sub_familia.Size = New System.Drawing.Size(207, 21)
        Me.cmb_sub_familia.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.cmb_sub_familia, "Informe a subfamilia")
        Me.cmb_sub_familia.Visible = False
        '
        'txt_sub_familia
        '
        Me.txt_sub_familia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_sub_familia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_sub_familia.Enabled = False
        Me.txt_sub_familia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_sub_familia.Location = New System.Drawing.Point(438, 83)
        Me.txt_sub_familia.Name = "txt_sub_familia"
        Me.txt_sub_familia.Size = New System.Drawing.Size(52, 20)
        Me.txt_sub_familia.TabIndex = 12
        Me.txt_sub_familia.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(371, 86)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Sub Família"
        Me.Label8.Visible = False
        '
        'cmb_familia
        '
        Me.cmb_familia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_familia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_familia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_familia.FormattingEnabled = True
        Me.cmb_familia.Location = New System.Drawing.Point(149, 82)
        Me.cmb_familia.Name = "cmb_familia"
        Me.cmb_familia.Size = New System.Drawing.Size(207, 21)
        Me.cmb_familia.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.cmb_familia, "Informe afamilia")
        '
        'txt_familia
        '
        Me.txt_familia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_familia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_familia.Enabled = False
        Me.txt_familia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_familia.Location = New System.Drawing.Point(91, 82)
        Me.txt_familia.Name = "txt_familia"
        Me.txt_familia.Size = New System.Drawing.Size(52, 20)
        Me.txt_familia.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(47, 86)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Família"
        '
        'cmb_produto_ativo
        '
        Me.cmb_produto_ativo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_produto_ativo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_produto_ativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_produto_ativo.FormattingEnabled = True
        Me.cmb_produto_ativo.Items.AddRange(New Object() {"Sim", "Não"})
        Me.cmb_produto_ativo.Location = New System.Drawing.Point(365, 58)
        Me.cmb_produto_ativo.Name = "cmb_produto_ativo"
        Me.cmb_produto_ativo.Size = New System.Drawing.Size(66, 21)
        Me.cmb_produto_ativo.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.cmb_produto_ativo, "Escolha Sim para o produto aparecer na tela de venda, ou Nao se ele for matéria p" & _
        "rima usada para compor o produto.")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(292, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Produto ativo"
        '
        'txt_unidade_medida
        '
        Me.txt_unidade_medida.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_unidade_medida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_unidade_medida.Enabled = False
        Me.txt_unidade_medida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_unidade_medida.Location = New System.Drawing.Point(91, 59)
        Me.txt_unidade_medida.Name = "txt_unidade_medida"
        Me.txt_unidade_medida.Size = New System.Drawing.Size(52, 20)
        Me.txt_unidade_medida.TabIndex = 5
        '
        'cmb_unidade_medida
        '
        Me.cmb_unidade_medida.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_unidade_medida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_unidade_medida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_unidade_medida.FormattingEnabled = True
        Me.cmb_unidade_medida.Location = New System.Drawing.Point(149, 59)
        Me.cmb_unidade_medida.Name = "cmb_unidade_medida"
        Me.cmb_unidade_medida.Size = New System.Drawing.Size(130, 21)
        Me.cmb_unidade_medida.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.cmb_unidade_medida, "Escolha a unidde de medida")
        '
        'txt_ncm
        '
        Me.txt_ncm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_ncm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_ncm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ncm.Location = New System.Drawing.Point(604, 36)
        Me.txt_ncm.MaxLength = 8
        Me.txt_ncm.Name = "txt_ncm"
        Me.txt_ncm.Size = New System.Drawing.Size(100, 20)
        Me.txt_ncm.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txt_ncm, "Informe o NCM do produto. Necessário para geração da nota fiscal eletrônica.")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(570, 39)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "NCM"
        '
        'txt_codigo_barras
        '
        Me.txt_codigo_barras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_codigo_barras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_codigo_barras.Location = New System.Drawing.Point(91, 36)
        Me.txt_codigo_barras.MaxLength = 15
        Me.txt_codigo_barras.Name = "txt_codigo_barras"
        Me.txt_codigo_barras.Size = New System.Drawing.Size(188, 20)
        Me.txt_codigo_barras.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txt_codigo_barras, "Informe o código de barras do produto")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(57, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "U.M."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Cód de Barras"
        '
        'txt_descricao
        '
        Me.txt_descricao.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_descricao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_descricao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_descricao.Location = New System.Drawing.Point(217, 12)
        Me.txt_descricao.MaxLength = 50
        Me.txt_descricao.Name = "txt_descricao"
        Me.txt_descricao.Size = New System.Drawing.Size(487, 20)
        Me.txt_descricao.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txt_descricao, "Informe a descrição do produto")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(150, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Descrição"
        '
        'txt_codigo
        '
        Me.txt_codigo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_codigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_codigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_codigo.Location = New System.Drawing.Point(92, 12)
        Me.txt_codigo.MaxLength = 6
        Me.txt_codigo.Name = "txt_codigo"
        Me.txt_codigo.Size = New System.Drawing.Size(52, 20)
        Me.txt_codigo.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txt_codigo, "Deixe o codigo em branco para novo cadastro")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(50, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Código"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(713, 414)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Impostos"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.txt_aliq_cofins)
        Me.GroupBox8.Controls.Add(Me.Label69)
        Me.GroupBox8.Controls.Add(Me.cmb_sit_cofins)
        Me.GroupBox8.Controls.Add(Me.txt_sit_cofins)
        Me.GroupBox8.Controls.Add(Me.Label68)
        Me.GroupBox8.Location = New System.Drawing.Point(9, 330)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(696, 76)
        Me.GroupBox8.TabIndex = 58
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "COFINS"
        '
        'txt_aliq_cofins
        '
        Me.txt_aliq_cofins.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_aliq_cofins.Location = New System.Drawing.Point(95, 46)
        Me.txt_aliq_cofins.Name = "txt_aliq_cofins"
        Me.txt_aliq_cofins.Size = New System.Drawing.Size(100, 20)
        Me.txt_aliq_cofins.TabIndex = 4
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(23, 49)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(69, 13)
        Me.Label69.TabIndex = 3
        Me.Label69.Text = "Aliq. COFINS"
        '
        'cmb_sit_cofins
        '
        Me.cmb_sit_cofins.FormattingEnabled = True
        Me.cmb_sit_cofins.Location = New System.Drawing.Point(201, 17)
        Me.cmb_sit_cofins.Name = "cmb_sit_cofins"
        Me.cmb_sit_cofins.Size = New System.Drawing.Size(479, 21)
        Me.cmb_sit_cofins.TabIndex = 2
        '
        'txt_sit_cofins
        '
        Me.txt_sit_cofins.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_sit_cofins.Location = New System.Drawing.Point(95, 17)
        Me.txt_sit_cofins.Name = "txt_sit_cofins"
        Me.txt_sit_cofins.Size = New System.Drawing.Size(100, 20)
        Me.txt_sit_cofins.TabIndex = 1
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(45, 20)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(46, 13)
        Me.Label68.TabIndex = 0
        Me.Label68.Text = "COFINS"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.txt_aliq_PIS)
        Me.GroupBox7.Controls.Add(Me.Label67)
        Me.GroupBox7.Controls.Add(Me.cmb_sit_PIS)
        Me.GroupBox7.Controls.Add(Me.txt_sit_PIS)
        Me.GroupBox7.Controls.Add(Me.Label66)
        Me.GroupBox7.Location = New System.Drawing.Point(10, 248)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(695, 78)
        Me.GroupBox7.TabIndex = 57
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "PIS"
        '
        'txt_aliq_PIS
        '
        Me.txt_aliq_PIS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_aliq_PIS.Location = New System.Drawing.Point(94, 47)
        Me.txt_aliq_PIS.Name = "txt_aliq_PIS"
        Me.txt_aliq_PIS.Size = New System.Drawing.Size(100, 20)
        Me.txt_aliq_PIS.TabIndex = 4
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(28, 51)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(62, 13)
        Me.Label67.TabIndex = 3
        Me.Label67.Text = "Aliq. do PIS"
        '
        'cmb_sit_PIS
        '
        Me.cmb_sit_PIS.FormattingEnabled = True
        Me.cmb_sit_PIS.Location = New System.Drawing.Point(200, 19)
        Me.cmb_sit_PIS.Name = "cmb_sit_PIS"
        Me.cmb_sit_PIS.Size = New System.Drawing.Size(479, 21)
        Me.cmb_sit_PIS.TabIndex = 2
        '
        'txt_sit_PIS
        '
        Me.txt_sit_PIS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_sit_PIS.Location = New System.Drawing.Point(94, 20)
        Me.txt_sit_PIS.Name = "txt_sit_PIS"
        Me.txt_sit_PIS.Size = New System.Drawing.Size(100, 20)
        Me.txt_sit_PIS.TabIndex = 1
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(48, 23)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(42, 13)
        Me.Label66.TabIndex = 0
        Me.Label66.Text = "Sit. PIS"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.White
        Me.GroupBox6.Controls.Add(Me.cmb_cfop)
        Me.GroupBox6.Controls.Add(Me.txt_cfop)
        Me.GroupBox6.Controls.Add(Me.Label70)
        Me.GroupBox6.Controls.Add(Me.cmb_descricao_origem_sit_icms)
        Me.GroupBox6.Controls.Add(Me.txt_descricao_origem_sit_icms)
        Me.GroupBox6.Controls.Add(Me.Label64)
        Me.GroupBox6.Controls.Add(Me.txt_sit_icms)
        Me.GroupBox6.Controls.Add(Me.txt_red_icms)
        Me.GroupBox6.Controls.Add(Me.Label45)
        Me.GroupBox6.Controls.Add(Me.txt_iva)
        Me.GroupBox6.Controls.Add(Me.Label44)
        Me.GroupBox6.Controls.Add(Me.txt_aliquota_icms)
        Me.GroupBox6.Controls.Add(Me.Label43)
        Me.GroupBox6.Controls.Add(Me.cmb_sit_icms)
        Me.GroupBox6.Controls.Add(Me.Label42)
        Me.GroupBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox6.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(698, 152)
        Me.GroupBox6.TabIndex = 56
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "ICMS"
        '
        'cmb_cfop
        '
        Me.cmb_cfop.FormattingEnabled = True
        Me.cmb_cfop.Location = New System.Drawing.Point(202, 109)
        Me.cmb_cfop.Name = "cmb_cfop"
        Me.cmb_cfop.Size = New System.Drawing.Size(479, 21)
        Me.cmb_cfop.TabIndex = 67
        '
        'txt_cfop
        '
        Me.txt_cfop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cfop.Enabled = False
        Me.txt_cfop.Location = New System.Drawing.Point(96, 109)
        Me.txt_cfop.Name = "txt_cfop"
        Me.txt_cfop.Size = New System.Drawing.Size(100, 20)
        Me.txt_cfop.TabIndex = 66
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(46, 112)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(47, 13)
        Me.Label70.TabIndex = 65
        Me.Label70.Text = "C.F.O.P."
        '
        'cmb_descricao_origem_sit_icms
        '
        Me.cmb_descricao_origem_sit_icms.FormattingEnabled = True
        Me.cmb_descricao_origem_sit_icms.Location = New System.Drawing.Point(203, 47)
        Me.cmb_descricao_origem_sit_icms.Name = "cmb_descricao_origem_sit_icms"
        Me.cmb_descricao_origem_sit_icms.Size = New System.Drawing.Size(478, 21)
        Me.cmb_descricao_origem_sit_icms.TabIndex = 64
        '
        'txt_descricao_origem_sit_icms
        '
        Me.txt_descricao_origem_sit_icms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_descricao_origem_sit_icms.Enabled = False
        Me.txt_descricao_origem_sit_icms.Location = New System.Drawing.Point(96, 47)
        Me.txt_descricao_origem_sit_icms.Name = "txt_descricao_origem_sit_icms"
        Me.txt_descricao_origem_sit_icms.Size = New System.Drawing.Size(100, 20)
        Me.txt_descricao_origem_sit_icms.TabIndex = 63
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(6, 50)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(87, 13)
        Me.Label64.TabIndex = 62
        Me.Label64.Text = "Origem Sit. ICMS"
        '
        'txt_sit_icms
        '
        Me.txt_sit_icms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_sit_icms.Enabled = False
        Me.txt_sit_icms.Location = New System.Drawing.Point(96, 16)
        Me.txt_sit_icms.Name = "txt_sit_icms"
        Me.txt_sit_icms.Size = New System.Drawing.Size(100, 20)
        Me.txt_sit_icms.TabIndex = 61
        '
        'txt_red_icms
        '
        Me.txt_red_icms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_red_icms.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_red_icms.Location = New System.Drawing.Point(401, 78)
        Me.txt_red_icms.Name = "txt_red_icms"
        Me.txt_red_icms.Size = New System.Drawing.Size(100, 20)
        Me.txt_red_icms.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.txt_red_icms, "Informe o percentual de redução de ICMS")
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(342, 82)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(56, 13)
        Me.Label45.TabIndex = 6
        Me.Label45.Text = "Red.ICMS"
        '
        'txt_iva
        '
        Me.txt_iva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_iva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_iva.Location = New System.Drawing.Point(233, 78)
        Me.txt_iva.Name = "txt_iva"
        Me.txt_iva.Size = New System.Drawing.Size(100, 20)
        Me.txt_iva.TabIndex = 59
        Me.ToolTip1.SetToolTip(Me.txt_iva, "Informa o Indice de Valor Agregado ")
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(205, 81)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(24, 13)
        Me.Label44.TabIndex = 4
        Me.Label44.Text = "IVA"
        '
        'txt_aliquota_icms
        '
        Me.txt_aliquota_icms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_aliquota_icms.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_aliquota_icms.Location = New System.Drawing.Point(96, 78)
        Me.txt_aliquota_icms.Name = "txt_aliquota_icms"
        Me.txt_aliquota_icms.Size = New System.Drawing.Size(100, 20)
        Me.txt_aliquota_icms.TabIndex = 58
        Me.ToolTip1.SetToolTip(Me.txt_aliquota_icms, "Informe a aliquota de ICMS")
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(17, 81)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(76, 13)
        Me.Label43.TabIndex = 2
        Me.Label43.Text = "Alíquota ICMS"
        '
        'cmb_sit_icms
        '
        Me.cmb_sit_icms.BackColor = System.Drawing.Color.White
        Me.cmb_sit_icms.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_sit_icms.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_sit_icms.FormattingEnabled = True
        Me.cmb_sit_icms.Location = New System.Drawing.Point(202, 16)
        Me.cmb_sit_icms.Name = "cmb_sit_icms"
        Me.cmb_sit_icms.Size = New System.Drawing.Size(479, 21)
        Me.cmb_sit_icms.TabIndex = 57
        Me.ToolTip1.SetToolTip(Me.cmb_sit_icms, "Escolha a situação tributária")
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(39, 19)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(54, 13)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "Sit - ICMS"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.cmb_sit_ipi)
        Me.GroupBox5.Controls.Add(Me.txt_sit_ipi)
        Me.GroupBox5.Controls.Add(Me.Label65)
        Me.GroupBox5.Controls.Add(Me.txt_aliquota_ipi)
        Me.GroupBox5.Controls.Add(Me.Label41)
        Me.GroupBox5.Controls.Add(Me.txt_classificacao_fiscal)
        Me.GroupBox5.Controls.Add(Me.Label40)
        Me.GroupBox5.Controls.Add(Me.txt_classificacao_ipi)
        Me.GroupBox5.Controls.Add(Me.Label39)
        Me.GroupBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox5.Location = New System.Drawing.Point(9, 164)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(698, 78)
        Me.GroupBox5.TabIndex = 52
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "IPI"
        '
        'cmb_sit_ipi
        '
        Me.cmb_sit_ipi.FormattingEnabled = True
        Me.cmb_sit_ipi.Location = New System.Drawing.Point(202, 15)
        Me.cmb_sit_ipi.Name = "cmb_sit_ipi"
        Me.cmb_sit_ipi.Size = New System.Drawing.Size(478, 21)
        Me.cmb_sit_ipi.TabIndex = 58
        '
        'txt_sit_ipi
        '
        Me.txt_sit_ipi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_sit_ipi.Location = New System.Drawing.Point(95, 16)
        Me.txt_sit_ipi.Name = "txt_sit_ipi"
        Me.txt_sit_ipi.Size = New System.Drawing.Size(100, 20)
        Me.txt_sit_ipi.TabIndex = 57
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(54, 19)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(38, 13)
        Me.Label65.TabIndex = 56
        Me.Label65.Text = "Sit. IPI"
        '
        'txt_aliquota_ipi
        '
        Me.txt_aliquota_ipi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_aliquota_ipi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_aliquota_ipi.Location = New System.Drawing.Point(317, 45)
        Me.txt_aliquota_ipi.MaxLength = 8
        Me.txt_aliquota_ipi.Name = "txt_aliquota_ipi"
        Me.txt_aliquota_ipi.Size = New System.Drawing.Size(100, 20)
        Me.txt_aliquota_ipi.TabIndex = 54
        Me.ToolTip1.SetToolTip(Me.txt_aliquota_ipi, "Informe a aliquota do IPI")
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(251, 48)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(63, 13)
        Me.Label41.TabIndex = 4
        Me.Label41.Text = "Alíquota IPI"
        '
        'txt_classificacao_fiscal
        '
        Me.txt_classificacao_fiscal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_classificacao_fiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_classificacao_fiscal.Location = New System.Drawing.Point(530, 45)
        Me.txt_classificacao_fiscal.MaxLength = 15
        Me.txt_classificacao_fiscal.Name = "txt_classificacao_fiscal"
        Me.txt_classificacao_fiscal.Size = New System.Drawing.Size(100, 20)
        Me.txt_classificacao_fiscal.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.txt_classificacao_fiscal, "Informe a classificação fiscal")
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(432, 48)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(96, 13)
        Me.Label40.TabIndex = 2
        Me.Label40.Text = "Classificação fiscal"
        '
        'txt_classificacao_ipi
        '
        Me.txt_classificacao_ipi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_classificacao_ipi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_classificacao_ipi.Location = New System.Drawing.Point(139, 45)
        Me.txt_classificacao_ipi.MaxLength = 15
        Me.txt_classificacao_ipi.Name = "txt_classificacao_ipi"
        Me.txt_classificacao_ipi.Size = New System.Drawing.Size(100, 20)
        Me.txt_classificacao_ipi.TabIndex = 53
        Me.ToolTip1.SetToolTip(Me.txt_classificacao_ipi, "Informe a classificação do ipi. ")
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(19, 48)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(116, 13)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "Classe Enquadramento"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.cmb_produto_planejado)
        Me.TabPage3.Controls.Add(Me.Label63)
        Me.TabPage3.Controls.Add(Me.txt_garantia)
        Me.TabPage3.Controls.Add(Me.Label62)
        Me.TabPage3.Controls.Add(Me.txt_quantidade_ref)
        Me.TabPage3.Controls.Add(Me.cmb_produto_ref)
        Me.TabPage3.Controls.Add(Me.txt_produto_ref)
        Me.TabPage3.Controls.Add(Me.Label61)
        Me.TabPage3.Controls.Add(Me.Label60)
        Me.TabPage3.Controls.Add(Me.txt_medida_02)
        Me.TabPage3.Controls.Add(Me.txt_medida_01)
        Me.TabPage3.Controls.Add(Me.Label59)
        Me.TabPage3.Controls.Add(Me.txt_comissao_marceneiro)
        Me.TabPage3.Controls.Add(Me.Label58)
        Me.TabPage3.Controls.Add(Me.pct_caminho_imagem)
        Me.TabPage3.Controls.Add(Me.bt_caminho_imagem)
        Me.TabPage3.Controls.Add(Me.txt_caminho_imagem)
        Me.TabPage3.Controls.Add(Me.Label57)
        Me.TabPage3.Controls.Add(Me.txt_comissao)
        Me.TabPage3.Controls.Add(Me.Label49)
        Me.TabPage3.Controls.Add(Me.txt_caracteristica)
        Me.TabPage3.Controls.Add(Me.Label48)
        Me.TabPage3.Controls.Add(Me.txt_localizacao)
        Me.TabPage3.Controls.Add(Me.Label47)
        Me.TabPage3.Controls.Add(Me.cmb_fornecedor)
        Me.TabPage3.Controls.Add(Me.txt_fornecedor)
        Me.TabPage3.Controls.Add(Me.Label46)
        Me.TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(713, 414)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Outros"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'cmb_produto_planejado
        '
        Me.cmb_produto_planejado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_produto_planejado.FormattingEnabled = True
        Me.cmb_produto_planejado.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.cmb_produto_planejado.Location = New System.Drawing.Point(139, 387)
        Me.cmb_produto_planejado.Name = "cmb_produto_planejado"
        Me.cmb_produto_planejado.Size = New System.Drawing.Size(121, 21)
        Me.cmb_produto_planejado.TabIndex = 53
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(41, 392)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(94, 13)
        Me.Label63.TabIndex = 52
        Me.Label63.Text = "Produto Planejado"
        '
        'txt_garantia
        '
        Me.txt_garantia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_garantia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_garantia.Location = New System.Drawing.Point(139, 154)
        Me.txt_garantia.Name = "txt_garantia"
        Me.txt_garantia.Size = New System.Drawing.Size(238, 20)
        Me.txt_garantia.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.txt_garantia, "Informe o tempo de garantia. Esta informação sairia na venda")
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(89, 157)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(47, 13)
        Me.Label62.TabIndex = 51
        Me.Label62.Text = "Garantia"
        '
        'txt_quantidade_ref
        '
        Me.txt_quantidade_ref.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_quantidade_ref.Location = New System.Drawing.Point(609, 357)
        Me.txt_quantidade_ref.Name = "txt_quantidade_ref"
        Me.txt_quantidade_ref.Size = New System.Drawing.Size(86, 20)
        Me.txt_quantidade_ref.TabIndex = 46
        '
        'cmb_produto_ref
        '
        Me.cmb_produto_ref.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_produto_ref.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_produto_ref.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_produto_ref.FormattingEnabled = True
        Me.cmb_produto_ref.Location = New System.Drawing.Point(218, 357)
        Me.cmb_produto_ref.Name = "cmb_produto_ref"
        Me.cmb_produto_ref.Size = New System.Drawing.Size(385, 21)
        Me.cmb_produto_ref.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.cmb_produto_ref, "Escolha um produto que seja similar a este.")
        '
        'txt_produto_ref
        '
        Me.txt_produto_ref.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_produto_ref.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_produto_ref.Location = New System.Drawing.Point(139, 357)
        Me.txt_produto_ref.Name = "txt_produto_ref"
        Me.txt_produto_ref.Size = New System.Drawing.Size(72, 20)
        Me.txt_produto_ref.TabIndex = 44
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(42, 361)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(94, 13)
        Me.Label61.TabIndex = 47
        Me.Label61.Text = "Produto referencia"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(217, 326)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(12, 13)
        Me.Label60.TabIndex = 46
        Me.Label60.Text = "x"
        '
        'txt_medida_02
        '
        Me.txt_medida_02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_medida_02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_medida_02.Location = New System.Drawing.Point(235, 326)
        Me.txt_medida_02.Name = "txt_medida_02"
        Me.txt_medida_02.Size = New System.Drawing.Size(75, 20)
        Me.txt_medida_02.TabIndex = 43
        '
        'txt_medida_01
        '
        Me.txt_medida_01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_medida_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_medida_01.Location = New System.Drawing.Point(139, 326)
        Me.txt_medida_01.Name = "txt_medida_01"
        Me.txt_medida_01.Size = New System.Drawing.Size(72, 20)
        Me.txt_medida_01.TabIndex = 42
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(59, 329)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(77, 13)
        Me.Label59.TabIndex = 43
        Me.Label59.Text = "Medida minima"
        '
        'txt_comissao_marceneiro
        '
        Me.txt_comissao_marceneiro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_comissao_marceneiro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_comissao_marceneiro.Location = New System.Drawing.Point(397, 127)
        Me.txt_comissao_marceneiro.Name = "txt_comissao_marceneiro"
        Me.txt_comissao_marceneiro.Size = New System.Drawing.Size(100, 20)
        Me.txt_comissao_marceneiro.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.txt_comissao_marceneiro, "Informe a comissao do marceneiro")
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(276, 130)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(119, 13)
        Me.Label58.TabIndex = 42
        Me.Label58.Text = "% Comissão Marceneiro"
        '
        'pct_caminho_imagem
        '
        Me.pct_caminho_imagem.Location = New System.Drawing.Point(141, 214)
        Me.pct_caminho_imagem.Name = "pct_caminho_imagem"
        Me.pct_caminho_imagem.Size = New System.Drawing.Size(236, 105)
        Me.pct_caminho_imagem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pct_caminho_imagem.TabIndex = 41
        Me.pct_caminho_imagem.TabStop = False
        '
        'bt_caminho_imagem
        '
        Me.bt_caminho_imagem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_caminho_imagem.Location = New System.Drawing.Point(589, 181)
        Me.bt_caminho_imagem.Name = "bt_caminho_imagem"
        Me.bt_caminho_imagem.Size = New System.Drawing.Size(43, 24)
        Me.bt_caminho_imagem.TabIndex = 41
        Me.bt_caminho_imagem.Text = "..."
        Me.bt_caminho_imagem.UseVisualStyleBackColor = True
        '
        'txt_caminho_imagem
        '
        Me.txt_caminho_imagem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_caminho_imagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_caminho_imagem.Location = New System.Drawing.Point(139, 182)
        Me.txt_caminho_imagem.Name = "txt_caminho_imagem"
        Me.txt_caminho_imagem.Size = New System.Drawing.Size(444, 20)
        Me.txt_caminho_imagem.TabIndex = 41
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(91, 184)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(44, 13)
        Me.Label57.TabIndex = 39
        Me.Label57.Text = "Imagem"
        '
        'txt_comissao
        '
        Me.txt_comissao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_comissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_comissao.Location = New System.Drawing.Point(139, 127)
        Me.txt_comissao.Name = "txt_comissao"
        Me.txt_comissao.Size = New System.Drawing.Size(100, 20)
        Me.txt_comissao.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.txt_comissao, "Informe a comissão a ser paga")
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(70, 130)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(66, 13)
        Me.Label49.TabIndex = 7
        Me.Label49.Text = " % Comissão"
        '
        'txt_caracteristica
        '
        Me.txt_caracteristica.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_caracteristica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_caracteristica.Location = New System.Drawing.Point(139, 64)
        Me.txt_caracteristica.Multiline = True
        Me.txt_caracteristica.Name = "txt_caracteristica"
        Me.txt_caracteristica.Size = New System.Drawing.Size(494, 57)
        Me.txt_caracteristica.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.txt_caracteristica, "Informe a caracteristica do produto")
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(27, 67)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(110, 13)
        Me.Label48.TabIndex = 5
        Me.Label48.Text = "Caracteristica do prod"
        '
        'txt_localizacao
        '
        Me.txt_localizacao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_localizacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_localizacao.Location = New System.Drawing.Point(139, 38)
        Me.txt_localizacao.Name = "txt_localizacao"
        Me.txt_localizacao.Size = New System.Drawing.Size(494, 20)
        Me.txt_localizacao.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.txt_localizacao, "Informe onde se localiza o produto. Exemplo: corredor 1, prateleira 1, ")
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(72, 41)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(64, 13)
        Me.Label47.TabIndex = 3
        Me.Label47.Text = "Localização"
        '
        'cmb_fornecedor
        '
        Me.cmb_fornecedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_fornecedor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_fornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_fornecedor.FormattingEnabled = True
        Me.cmb_fornecedor.Location = New System.Drawing.Point(208, 11)
        Me.cmb_fornecedor.Name = "cmb_fornecedor"
        Me.cmb_fornecedor.Size = New System.Drawing.Size(425, 21)
        Me.cmb_fornecedor.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.cmb_fornecedor, "Escolha o fornecedor do produto")
        '
        'txt_fornecedor
        '
        Me.txt_fornecedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_fornecedor.Enabled = False
        Me.txt_fornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_fornecedor.Location = New System.Drawing.Point(139, 11)
        Me.txt_fornecedor.Name = "txt_fornecedor"
        Me.txt_fornecedor.Size = New System.Drawing.Size(63, 20)
        Me.txt_fornecedor.TabIndex = 34
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(75, 14)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(61, 13)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "Fornecedor"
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
        Me.bt_salvar.TabIndex = 61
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
        Me.bt_sair.Location = New System.Drawing.Point(12, 212)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 65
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
        Me.bt_limpar.Location = New System.Drawing.Point(12, 162)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(135, 45)
        Me.bt_limpar.TabIndex = 64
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
        Me.bt_pesquisar.Location = New System.Drawing.Point(12, 112)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(135, 45)
        Me.bt_pesquisar.TabIndex = 63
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
        Me.bt_excluir.Location = New System.Drawing.Point(12, 62)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(135, 45)
        Me.bt_excluir.TabIndex = 62
        Me.bt_excluir.Text = "Excluir [F3]"
        Me.bt_excluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_excluir.UseVisualStyleBackColor = False
        '
        'frm_cad_produto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(889, 459)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.bt_excluir)
        Me.Controls.Add(Me.bt_limpar)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_cad_produto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Cadastro e Manutenção de Produtos"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.pct_caminho_imagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
