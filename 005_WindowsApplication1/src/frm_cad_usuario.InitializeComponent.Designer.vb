Partial Class frm_cad_usuario
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tb_dados = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txt_data_admissao = New System.Windows.Forms.DateTimePicker()
        Me.cmb_funcionario_ativo = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.cmb_estado_civil = New System.Windows.Forms.ComboBox()
        Me.txt_naturalidade = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.dt_data_nascimento = New System.Windows.Forms.DateTimePicker()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txt_nome_mae = New System.Windows.Forms.TextBox()
        Me.txt_nome_pai = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txt_titulo_eleitor = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txt_cnh = New System.Windows.Forms.TextBox()
        Me.txt_serie = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt_rg = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txt_pis = New System.Windows.Forms.TextBox()
        Me.txt_ctps = New System.Windows.Forms.TextBox()
        Me.txt_cpf = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_email = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_celular = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_telefone = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_cep = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmb_uf = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_cidade = New System.Windows.Forms.TextBox()
        Me.txt_bairro = New System.Windows.Forms.TextBox()
        Me.txt_endereco = New System.Windows.Forms.TextBox()
        Me.txt_nome = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_senha = New System.Windows.Forms.TextBox()
        Me.txt_id_usuario = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cmb_nome_empresa_acesso = New System.Windows.Forms.ComboBox()
        Me.txt_id_empresa_acesso = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.cmb_carregar_gerenciamento = New System.Windows.Forms.ComboBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.cmb_apura_venda = New System.Windows.Forms.ComboBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TXT_SENHA_E_MAIL = New System.Windows.Forms.TextBox()
        Me.TXT_E_MAIL_DE_ENVIO = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.cmb_razao_empresa = New System.Windows.Forms.ComboBox()
        Me.txt_id_empresa = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.cmb_cargo = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.cmb_atend_venda = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.cmb_acesso_sistema = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.txt_hora_total_domingo = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_saida_02_domingo = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_entrada_02_domingo = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_saida_01_domingo = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_entrada_01_domingo = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_total_sabado = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_saida_02_sabado = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_entrada_02_sabado = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_saida_01_sabado = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_entrada_01_sabado = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_saida_02_sexta = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_total_sexta = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_entrada_02_sexta = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_saida_01_sexta = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_entrada_01_sexta = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_total_quinta = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_saida_02_quinta = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_entrada_02_quinta = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_saida_01_quinta = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_entrada_01_quinta = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_total_quarta = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_saida_02_quarta = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_entrada_02_quarta = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_saida_01_quarta = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_entrada_01_quarta = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_total_terca = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_saida_02_terca = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_entrada_02_terca = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_saida_01_terca = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_entrada_01_terca = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_total_segunda = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_saida_02_segunda = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_entrada_02_segunda = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_saida_01_segunda = New System.Windows.Forms.DateTimePicker()
        Me.txt_hora_entrada_01_segunda = New System.Windows.Forms.DateTimePicker()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txt_comissao_04 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txt_comissao_03 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txt_comissao_02 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txt_comissao_01 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.bt_contrato_trabalho = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.dt_hora_saida_2 = New System.Windows.Forms.TextBox()
        Me.dt_hora_entrada_2 = New System.Windows.Forms.TextBox()
        Me.dt_hora_saida_1 = New System.Windows.Forms.TextBox()
        Me.dt_hora_entrada_1 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txt_banco_deposito = New System.Windows.Forms.TextBox()
        Me.txt_conta = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txt_agencia = New System.Windows.Forms.TextBox()
        Me.cmb_banco = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txt_comissao = New System.Windows.Forms.TextBox()
        Me.txt_ajuda_custo = New System.Windows.Forms.TextBox()
        Me.txt_salario = New System.Windows.Forms.TextBox()
        Me.txt_plano_saude = New System.Windows.Forms.TextBox()
        Me.txt_salario_familia = New System.Windows.Forms.TextBox()
        Me.txt_vale_transporte = New System.Windows.Forms.TextBox()
        Me.txt_seguro_vida = New System.Windows.Forms.TextBox()
        Me.txt_vale_refeicao = New System.Windows.Forms.TextBox()
        Me.txt_vale_combustivel = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txt_cota_mensal = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txt_cargo = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txt_observacao = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_excluir = New System.Windows.Forms.Button()
        Me.tb_dados.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'tb_dados
        '
        Me.tb_dados.Controls.Add(Me.TabPage1)
        Me.tb_dados.Controls.Add(Me.TabPage2)
        Me.tb_dados.Controls.Add(Me.TabPage3)
        Me.tb_dados.Location = New System.Drawing.Point(158, 12)
        Me.tb_dados.Name = "tb_dados"
        Me.tb_dados.SelectedIndex = 0
        Me.tb_dados.Size = New System.Drawing.Size(694, 430)
        Me.tb_dados.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.txt_data_admissao)
        Me.TabPage1.Controls.Add(Me.cmb_funcionario_ativo)
        Me.TabPage1.Controls.Add(Me.Label43)
        Me.TabPage1.Controls.Add(Me.cmb_estado_civil)
        Me.TabPage1.Controls.Add(Me.txt_naturalidade)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.dt_data_nascimento)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.txt_email)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.txt_celular)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.txt_telefone)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.txt_cep)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.cmb_uf)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.txt_cidade)
        Me.TabPage1.Controls.Add(Me.txt_bairro)
        Me.TabPage1.Controls.Add(Me.txt_endereco)
        Me.TabPage1.Controls.Add(Me.txt_nome)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txt_senha)
        Me.TabPage1.Controls.Add(Me.txt_id_usuario)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(686, 404)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Dados Gerais"
        '
        'txt_data_admissao
        '
        Me.txt_data_admissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_data_admissao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txt_data_admissao.Location = New System.Drawing.Point(405, 12)
        Me.txt_data_admissao.Name = "txt_data_admissao"
        Me.txt_data_admissao.Size = New System.Drawing.Size(93, 20)
        Me.txt_data_admissao.TabIndex = 32
        '
        'cmb_funcionario_ativo
        '
        Me.cmb_funcionario_ativo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_funcionario_ativo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_funcionario_ativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_funcionario_ativo.FormattingEnabled = True
        Me.cmb_funcionario_ativo.Items.AddRange(New Object() {"Ativo?" & Global.Microsoft.VisualBasic.ChrW(9), "Sim", "Não"})
        Me.cmb_funcionario_ativo.Location = New System.Drawing.Point(517, 11)
        Me.cmb_funcionario_ativo.Name = "cmb_funcionario_ativo"
        Me.cmb_funcionario_ativo.Size = New System.Drawing.Size(75, 21)
        Me.cmb_funcionario_ativo.TabIndex = 2
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(344, 16)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(56, 13)
        Me.Label43.TabIndex = 30
        Me.Label43.Text = "Dt de adm"
        '
        'cmb_estado_civil
        '
        Me.cmb_estado_civil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_estado_civil.FormattingEnabled = True
        Me.cmb_estado_civil.Items.AddRange(New Object() {"", "Solteiro(a)", "Casado(a)", "Separado(a)", "Viuvo(a)"})
        Me.cmb_estado_civil.Location = New System.Drawing.Point(67, 195)
        Me.cmb_estado_civil.MaxLength = 15
        Me.cmb_estado_civil.Name = "cmb_estado_civil"
        Me.cmb_estado_civil.Size = New System.Drawing.Size(164, 21)
        Me.cmb_estado_civil.TabIndex = 14
        '
        'txt_naturalidade
        '
        Me.txt_naturalidade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_naturalidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_naturalidade.Location = New System.Drawing.Point(280, 172)
        Me.txt_naturalidade.MaxLength = 30
        Me.txt_naturalidade.Name = "txt_naturalidade"
        Me.txt_naturalidade.Size = New System.Drawing.Size(312, 20)
        Me.txt_naturalidade.TabIndex = 13
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(17, 199)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(47, 13)
        Me.Label23.TabIndex = 27
        Me.Label23.Text = "Est. Civil"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(163, 175)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(114, 13)
        Me.Label22.TabIndex = 26
        Me.Label22.Text = "Cidade de Nascimento"
        '
        'dt_data_nascimento
        '
        Me.dt_data_nascimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_nascimento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_nascimento.Location = New System.Drawing.Point(67, 172)
        Me.dt_data_nascimento.Name = "dt_data_nascimento"
        Me.dt_data_nascimento.Size = New System.Drawing.Size(83, 20)
        Me.dt_data_nascimento.TabIndex = 12
        Me.dt_data_nascimento.Value = New Date(2011, 2, 16, 0, 0, 0, 0)
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(17, 174)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(49, 13)
        Me.Label21.TabIndex = 24
        Me.Label21.Text = "Dt.Nasc."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txt_nome_mae)
        Me.GroupBox2.Controls.Add(Me.txt_nome_pai)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(11, 331)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(581, 67)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filiação"
        '
        'txt_nome_mae
        '
        Me.txt_nome_mae.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_nome_mae.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nome_mae.ForeColor = System.Drawing.Color.Black
        Me.txt_nome_mae.Location = New System.Drawing.Point(43, 38)
        Me.txt_nome_mae.MaxLength = 50
        Me.txt_nome_mae.Name = "txt_nome_mae"
        Me.txt_nome_mae.Size = New System.Drawing.Size(532, 20)
        Me.txt_nome_mae.TabIndex = 23
        '
        'txt_nome_pai
        '
        Me.txt_nome_pai.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_nome_pai.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nome_pai.ForeColor = System.Drawing.Color.Black
        Me.txt_nome_pai.Location = New System.Drawing.Point(43, 16)
        Me.txt_nome_pai.MaxLength = 50
        Me.txt_nome_pai.Name = "txt_nome_pai"
        Me.txt_nome_pai.Size = New System.Drawing.Size(532, 20)
        Me.txt_nome_pai.TabIndex = 22
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(6, 38)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(28, 13)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "Mãe"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(6, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(22, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Pai"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_titulo_eleitor)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.txt_cnh)
        Me.GroupBox1.Controls.Add(Me.txt_serie)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.txt_rg)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txt_pis)
        Me.GroupBox1.Controls.Add(Me.txt_ctps)
        Me.GroupBox1.Controls.Add(Me.txt_cpf)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(11, 215)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(581, 114)
        Me.GroupBox1.TabIndex = 22
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Documentos"
        '
        'txt_titulo_eleitor
        '
        Me.txt_titulo_eleitor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_titulo_eleitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_titulo_eleitor.Location = New System.Drawing.Point(115, 88)
        Me.txt_titulo_eleitor.MaxLength = 20
        Me.txt_titulo_eleitor.Name = "txt_titulo_eleitor"
        Me.txt_titulo_eleitor.Size = New System.Drawing.Size(193, 20)
        Me.txt_titulo_eleitor.TabIndex = 21
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(32, 92)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 13)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Titulo do Eleitor"
        '
        'txt_cnh
        '
        Me.txt_cnh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cnh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cnh.Location = New System.Drawing.Point(369, 62)
        Me.txt_cnh.MaxLength = 20
        Me.txt_cnh.Name = "txt_cnh"
        Me.txt_cnh.Size = New System.Drawing.Size(193, 20)
        Me.txt_cnh.TabIndex = 20
        '
        'txt_serie
        '
        Me.txt_serie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_serie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_serie.Location = New System.Drawing.Point(369, 40)
        Me.txt_serie.MaxLength = 10
        Me.txt_serie.Name = "txt_serie"
        Me.txt_serie.Size = New System.Drawing.Size(101, 20)
        Me.txt_serie.TabIndex = 18
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(336, 65)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(30, 13)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "CNH"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(335, 43)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(31, 13)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Série"
        '
        'txt_rg
        '
        Me.txt_rg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_rg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_rg.Location = New System.Drawing.Point(369, 18)
        Me.txt_rg.MaxLength = 15
        Me.txt_rg.Name = "txt_rg"
        Me.txt_rg.Size = New System.Drawing.Size(148, 20)
        Me.txt_rg.TabIndex = 16
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(337, 21)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 13)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "R.G."
        '
        'txt_pis
        '
        Me.txt_pis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_pis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_pis.Location = New System.Drawing.Point(115, 65)
        Me.txt_pis.MaxLength = 20
        Me.txt_pis.Name = "txt_pis"
        Me.txt_pis.Size = New System.Drawing.Size(193, 20)
        Me.txt_pis.TabIndex = 19
        '
        'txt_ctps
        '
        Me.txt_ctps.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_ctps.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ctps.Location = New System.Drawing.Point(115, 43)
        Me.txt_ctps.MaxLength = 20
        Me.txt_ctps.Name = "txt_ctps"
        Me.txt_ctps.Size = New System.Drawing.Size(193, 20)
        Me.txt_ctps.TabIndex = 17
        '
        'txt_cpf
        '
        Me.txt_cpf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cpf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cpf.Location = New System.Drawing.Point(115, 21)
        Me.txt_cpf.MaxLength = 11
        Me.txt_cpf.Name = "txt_cpf"
        Me.txt_cpf.Size = New System.Drawing.Size(111, 20)
        Me.txt_cpf.TabIndex = 15
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(88, 68)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(24, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "PIS"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(68, 47)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(44, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "C.T.P.S"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(85, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(27, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "CPF"
        '
        'txt_email
        '
        Me.txt_email.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_email.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_email.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_email.Location = New System.Drawing.Point(67, 149)
        Me.txt_email.MaxLength = 50
        Me.txt_email.Name = "txt_email"
        Me.txt_email.Size = New System.Drawing.Size(525, 20)
        Me.txt_email.TabIndex = 11
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(24, 152)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "e - mail"
        '
        'txt_celular
        '
        Me.txt_celular.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_celular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_celular.Location = New System.Drawing.Point(280, 127)
        Me.txt_celular.MaxLength = 15
        Me.txt_celular.Name = "txt_celular"
        Me.txt_celular.Size = New System.Drawing.Size(148, 20)
        Me.txt_celular.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(221, 130)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Celular"
        '
        'txt_telefone
        '
        Me.txt_telefone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_telefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_telefone.Location = New System.Drawing.Point(67, 127)
        Me.txt_telefone.MaxLength = 15
        Me.txt_telefone.Name = "txt_telefone"
        Me.txt_telefone.Size = New System.Drawing.Size(148, 20)
        Me.txt_telefone.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(16, 130)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Telefone"
        '
        'txt_cep
        '
        Me.txt_cep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cep.Location = New System.Drawing.Point(491, 105)
        Me.txt_cep.MaxLength = 8
        Me.txt_cep.Name = "txt_cep"
        Me.txt_cep.Size = New System.Drawing.Size(101, 20)
        Me.txt_cep.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(459, 108)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(28, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "CEP"
        '
        'cmb_uf
        '
        Me.cmb_uf.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_uf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_uf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_uf.FormattingEnabled = True
        Me.cmb_uf.Location = New System.Drawing.Point(380, 105)
        Me.cmb_uf.MaxLength = 2
        Me.cmb_uf.Name = "cmb_uf"
        Me.cmb_uf.Size = New System.Drawing.Size(48, 21)
        Me.cmb_uf.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(355, 108)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(21, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "UF"
        '
        'txt_cidade
        '
        Me.txt_cidade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cidade.Location = New System.Drawing.Point(67, 105)
        Me.txt_cidade.MaxLength = 30
        Me.txt_cidade.Name = "txt_cidade"
        Me.txt_cidade.Size = New System.Drawing.Size(280, 20)
        Me.txt_cidade.TabIndex = 6
        '
        'txt_bairro
        '
        Me.txt_bairro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_bairro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_bairro.Location = New System.Drawing.Point(67, 83)
        Me.txt_bairro.MaxLength = 30
        Me.txt_bairro.Name = "txt_bairro"
        Me.txt_bairro.Size = New System.Drawing.Size(280, 20)
        Me.txt_bairro.TabIndex = 5
        '
        'txt_endereco
        '
        Me.txt_endereco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_endereco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_endereco.Location = New System.Drawing.Point(67, 61)
        Me.txt_endereco.MaxLength = 50
        Me.txt_endereco.Name = "txt_endereco"
        Me.txt_endereco.Size = New System.Drawing.Size(525, 20)
        Me.txt_endereco.TabIndex = 4
        '
        'txt_nome
        '
        Me.txt_nome.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_nome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nome.Location = New System.Drawing.Point(67, 38)
        Me.txt_nome.MaxLength = 50
        Me.txt_nome.Name = "txt_nome"
        Me.txt_nome.Size = New System.Drawing.Size(525, 20)
        Me.txt_nome.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(24, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Cidade"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(29, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Bairro"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Endereço"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(30, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Nome"
        '
        'txt_senha
        '
        Me.txt_senha.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_senha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_senha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_senha.Location = New System.Drawing.Point(224, 12)
        Me.txt_senha.MaxLength = 6
        Me.txt_senha.Name = "txt_senha"
        Me.txt_senha.Size = New System.Drawing.Size(102, 20)
        Me.txt_senha.TabIndex = 1
        '
        'txt_id_usuario
        '
        Me.txt_id_usuario.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_usuario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_usuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_usuario.Location = New System.Drawing.Point(67, 12)
        Me.txt_id_usuario.MaxLength = 10
        Me.txt_id_usuario.Name = "txt_id_usuario"
        Me.txt_id_usuario.Size = New System.Drawing.Size(83, 20)
        Me.txt_id_usuario.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(183, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Senha"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Código"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.cmb_nome_empresa_acesso)
        Me.TabPage2.Controls.Add(Me.txt_id_empresa_acesso)
        Me.TabPage2.Controls.Add(Me.Label63)
        Me.TabPage2.Controls.Add(Me.cmb_carregar_gerenciamento)
        Me.TabPage2.Controls.Add(Me.Label55)
        Me.TabPage2.Controls.Add(Me.cmb_apura_venda)
        Me.TabPage2.Controls.Add(Me.Label54)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.cmb_razao_empresa)
        Me.TabPage2.Controls.Add(Me.txt_id_empresa)
        Me.TabPage2.Controls.Add(Me.Label51)
        Me.TabPage2.Controls.Add(Me.cmb_cargo)
        Me.TabPage2.Controls.Add(Me.Label45)
        Me.TabPage2.Controls.Add(Me.cmb_atend_venda)
        Me.TabPage2.Controls.Add(Me.Label44)
        Me.TabPage2.Controls.Add(Me.cmb_acesso_sistema)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(686, 404)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Acessos"
        '
        'cmb_nome_empresa_acesso
        '
        Me.cmb_nome_empresa_acesso.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_nome_empresa_acesso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_nome_empresa_acesso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_nome_empresa_acesso.FormattingEnabled = True
        Me.cmb_nome_empresa_acesso.Location = New System.Drawing.Point(281, 154)
        Me.cmb_nome_empresa_acesso.Name = "cmb_nome_empresa_acesso"
        Me.cmb_nome_empresa_acesso.Size = New System.Drawing.Size(375, 21)
        Me.cmb_nome_empresa_acesso.TabIndex = 15
        '
        'txt_id_empresa_acesso
        '
        Me.txt_id_empresa_acesso.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_empresa_acesso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_empresa_acesso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_empresa_acesso.Location = New System.Drawing.Point(174, 154)
        Me.txt_id_empresa_acesso.Name = "txt_id_empresa_acesso"
        Me.txt_id_empresa_acesso.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_empresa_acesso.TabIndex = 14
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(71, 157)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(101, 13)
        Me.Label63.TabIndex = 13
        Me.Label63.Text = "Empresa de Acesso"
        '
        'cmb_carregar_gerenciamento
        '
        Me.cmb_carregar_gerenciamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_carregar_gerenciamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_carregar_gerenciamento.FormattingEnabled = True
        Me.cmb_carregar_gerenciamento.Items.AddRange(New Object() {"Venda", "Administrativo", "Financeiro", "Compras"})
        Me.cmb_carregar_gerenciamento.Location = New System.Drawing.Point(171, 328)
        Me.cmb_carregar_gerenciamento.Name = "cmb_carregar_gerenciamento"
        Me.cmb_carregar_gerenciamento.Size = New System.Drawing.Size(156, 21)
        Me.cmb_carregar_gerenciamento.TabIndex = 12
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(46, 331)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(122, 13)
        Me.Label55.TabIndex = 11
        Me.Label55.Text = "Carregar Gerenciamento"
        '
        'cmb_apura_venda
        '
        Me.cmb_apura_venda.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_apura_venda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_apura_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_apura_venda.FormattingEnabled = True
        Me.cmb_apura_venda.Items.AddRange(New Object() {"", "Não", "Sim"})
        Me.cmb_apura_venda.Location = New System.Drawing.Point(174, 94)
        Me.cmb_apura_venda.Name = "cmb_apura_venda"
        Me.cmb_apura_venda.Size = New System.Drawing.Size(121, 21)
        Me.cmb_apura_venda.TabIndex = 10
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(62, 97)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(110, 13)
        Me.Label54.TabIndex = 9
        Me.Label54.Text = "Acessar Apura Venda"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TXT_SENHA_E_MAIL)
        Me.GroupBox3.Controls.Add(Me.TXT_E_MAIL_DE_ENVIO)
        Me.GroupBox3.Controls.Add(Me.Label53)
        Me.GroupBox3.Controls.Add(Me.Label52)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(14, 230)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(638, 84)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Dados para envio de email"
        '
        'TXT_SENHA_E_MAIL
        '
        Me.TXT_SENHA_E_MAIL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_SENHA_E_MAIL.Location = New System.Drawing.Point(157, 50)
        Me.TXT_SENHA_E_MAIL.Name = "TXT_SENHA_E_MAIL"
        Me.TXT_SENHA_E_MAIL.Size = New System.Drawing.Size(156, 20)
        Me.TXT_SENHA_E_MAIL.TabIndex = 3
        '
        'TXT_E_MAIL_DE_ENVIO
        '
        Me.TXT_E_MAIL_DE_ENVIO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_E_MAIL_DE_ENVIO.Location = New System.Drawing.Point(157, 20)
        Me.TXT_E_MAIL_DE_ENVIO.Name = "TXT_E_MAIL_DE_ENVIO"
        Me.TXT_E_MAIL_DE_ENVIO.Size = New System.Drawing.Size(456, 20)
        Me.TXT_E_MAIL_DE_ENVIO.TabIndex = 2
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(74, 54)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(80, 13)
        Me.Label53.TabIndex = 1
        Me.Label53.Text = "Senha do email"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(79, 24)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(76, 13)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "Email de envio"
        '
        'cmb_razao_empresa
        '
        Me.cmb_razao_empresa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_razao_empresa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_razao_empresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_razao_empresa.FormattingEnabled = True
        Me.cmb_razao_empresa.Location = New System.Drawing.Point(281, 124)
        Me.cmb_razao_empresa.Name = "cmb_razao_empresa"
        Me.cmb_razao_empresa.Size = New System.Drawing.Size(375, 21)
        Me.cmb_razao_empresa.TabIndex = 7
        '
        'txt_id_empresa
        '
        Me.txt_id_empresa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_empresa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_empresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_empresa.Location = New System.Drawing.Point(174, 124)
        Me.txt_id_empresa.Name = "txt_id_empresa"
        Me.txt_id_empresa.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_empresa.TabIndex = 6
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(123, 127)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(48, 13)
        Me.Label51.TabIndex = 5
        Me.Label51.Text = "Empresa"
        '
        'cmb_cargo
        '
        Me.cmb_cargo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_cargo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_cargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_cargo.FormattingEnabled = True
        Me.cmb_cargo.Items.AddRange(New Object() {"", "Vendedor", "Gerente", "Captador", "Montador", "Marceneiro", "Finalizador", "Motorista", "Sup.Montagem", "Marceneiro", "Ajudante", "Secretária", "Outros"})
        Me.cmb_cargo.Location = New System.Drawing.Point(174, 64)
        Me.cmb_cargo.Name = "cmb_cargo"
        Me.cmb_cargo.Size = New System.Drawing.Size(121, 21)
        Me.cmb_cargo.TabIndex = 4
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(136, 67)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(35, 13)
        Me.Label45.TabIndex = 3
        Me.Label45.Text = "Cargo"
        '
        'cmb_atend_venda
        '
        Me.cmb_atend_venda.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_atend_venda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_atend_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_atend_venda.FormattingEnabled = True
        Me.cmb_atend_venda.Items.AddRange(New Object() {"Unico", "Geral"})
        Me.cmb_atend_venda.Location = New System.Drawing.Point(174, 35)
        Me.cmb_atend_venda.Name = "cmb_atend_venda"
        Me.cmb_atend_venda.Size = New System.Drawing.Size(121, 21)
        Me.cmb_atend_venda.TabIndex = 2
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(31, 38)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(141, 13)
        Me.Label44.TabIndex = 1
        Me.Label44.Text = "Acessa atendimento/venda "
        '
        'cmb_acesso_sistema
        '
        Me.cmb_acesso_sistema.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_acesso_sistema.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_acesso_sistema.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_acesso_sistema.FormattingEnabled = True
        Me.cmb_acesso_sistema.Items.AddRange(New Object() {"Sim", "Não"})
        Me.cmb_acesso_sistema.Location = New System.Drawing.Point(174, 6)
        Me.cmb_acesso_sistema.MaxLength = 3
        Me.cmb_acesso_sistema.Name = "cmb_acesso_sistema"
        Me.cmb_acesso_sistema.Size = New System.Drawing.Size(121, 21)
        Me.cmb_acesso_sistema.TabIndex = 0
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(75, 9)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(97, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Acesso ao Sistema"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Controls.Add(Me.Panel1)
        Me.TabPage3.Controls.Add(Me.bt_contrato_trabalho)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Controls.Add(Me.txt_cota_mensal)
        Me.TabPage3.Controls.Add(Me.Label27)
        Me.TabPage3.Controls.Add(Me.txt_cargo)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.txt_observacao)
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(686, 404)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Dados de Pagamento"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.txt_hora_total_domingo)
        Me.GroupBox7.Controls.Add(Me.txt_hora_saida_02_domingo)
        Me.GroupBox7.Controls.Add(Me.txt_hora_entrada_02_domingo)
        Me.GroupBox7.Controls.Add(Me.txt_hora_saida_01_domingo)
        Me.GroupBox7.Controls.Add(Me.txt_hora_entrada_01_domingo)
        Me.GroupBox7.Controls.Add(Me.txt_hora_total_sabado)
        Me.GroupBox7.Controls.Add(Me.txt_hora_saida_02_sabado)
        Me.GroupBox7.Controls.Add(Me.txt_hora_entrada_02_sabado)
        Me.GroupBox7.Controls.Add(Me.txt_hora_saida_01_sabado)
        Me.GroupBox7.Controls.Add(Me.txt_hora_entrada_01_sabado)
        Me.GroupBox7.Controls.Add(Me.txt_hora_saida_02_sexta)
        Me.GroupBox7.Controls.Add(Me.txt_hora_total_sexta)
        Me.GroupBox7.Controls.Add(Me.txt_hora_entrada_02_sexta)
        Me.GroupBox7.Controls.Add(Me.txt_hora_saida_01_sexta)
        Me.GroupBox7.Controls.Add(Me.txt_hora_entrada_01_sexta)
        Me.GroupBox7.Controls.Add(Me.txt_hora_total_quinta)
        Me.GroupBox7.Controls.Add(Me.txt_hora_saida_02_quinta)
        Me.GroupBox7.Controls.Add(Me.txt_hora_entrada_02_quinta)
        Me.GroupBox7.Controls.Add(Me.txt_hora_saida_01_quinta)
        Me.GroupBox7.Controls.Add(Me.txt_hora_entrada_01_quinta)
        Me.GroupBox7.Controls.Add(Me.txt_hora_total_quarta)
        Me.GroupBox7.Controls.Add(Me.txt_hora_saida_02_quarta)
        Me.GroupBox7.Controls.Add(Me.txt_hora_entrada_02_quarta)
        Me.GroupBox7.Controls.Add(Me.txt_hora_saida_01_quarta)
        Me.GroupBox7.Controls.Add(Me.txt_hora_entrada_01_quarta)
        Me.GroupBox7.Controls.Add(Me.txt_hora_total_terca)
        Me.GroupBox7.Controls.Add(Me.txt_hora_saida_02_terca)
        Me.GroupBox7.Controls.Add(Me.txt_hora_entrada_02_terca)
        Me.GroupBox7.Controls.Add(Me.txt_hora_saida_01_terca)
        Me.GroupBox7.Controls.Add(Me.txt_hora_entrada_01_terca)
        Me.GroupBox7.Controls.Add(Me.txt_hora_total_segunda)
        Me.GroupBox7.Controls.Add(Me.txt_hora_saida_02_segunda)
        Me.GroupBox7.Controls.Add(Me.txt_hora_entrada_02_segunda)
        Me.GroupBox7.Controls.Add(Me.txt_hora_saida_01_segunda)
        Me.GroupBox7.Controls.Add(Me.txt_hora_entrada_01_segunda)
        Me.GroupBox7.Controls.Add(Me.Label62)
        Me.GroupBox7.Controls.Add(Me.Label61)
        Me.GroupBox7.Controls.Add(Me.Label60)
        Me.GroupBox7.Controls.Add(Me.Label59)
        Me.GroupBox7.Controls.Add(Me.Label58)
        Me.GroupBox7.Controls.Add(Me.Label57)
        Me.GroupBox7.Controls.Add(Me.Label56)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(258, 144)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(411, 213)
        Me.GroupBox7.TabIndex = 19
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Horários de trabalho"
        '
        'txt_hora_total_domingo
        '
        Me.txt_hora_total_domingo.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_total_domingo.Location = New System.Drawing.Point(335, 184)
        Me.txt_hora_total_domingo.Name = "txt_hora_total_domingo"
        Me.txt_hora_total_domingo.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_total_domingo.TabIndex = 40
        '
        'txt_hora_saida_02_domingo
        '
        Me.txt_hora_saida_02_domingo.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_saida_02_domingo.Location = New System.Drawing.Point(269, 183)
        Me.txt_hora_saida_02_domingo.Name = "txt_hora_saida_02_domingo"
        Me.txt_hora_saida_02_domingo.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_saida_02_domingo.TabIndex = 39
        '
        'txt_hora_entrada_02_domingo
        '
        Me.txt_hora_entrada_02_domingo.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_entrada_02_domingo.Location = New System.Drawing.Point(203, 183)
        Me.txt_hora_entrada_02_domingo.Name = "txt_hora_entrada_02_domingo"
        Me.txt_hora_entrada_02_domingo.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_entrada_02_domingo.TabIndex = 38
        '
        'txt_hora_saida_01_domingo
        '
        Me.txt_hora_saida_01_domingo.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_saida_01_domingo.Location = New System.Drawing.Point(137, 184)
        Me.txt_hora_saida_01_domingo.Name = "txt_hora_saida_01_domingo"
        Me.txt_hora_saida_01_domingo.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_saida_01_domingo.TabIndex = 37
        '
        'txt_hora_entrada_01_domingo
        '
        Me.txt_hora_entrada_01_domingo.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_entrada_01_domingo.Location = New System.Drawing.Point(71, 184)
        Me.txt_hora_entrada_01_domingo.Name = "txt_hora_entrada_01_domingo"
        Me.txt_hora_entrada_01_domingo.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_entrada_01_domingo.TabIndex = 36
        '
        'txt_hora_total_sabado
        '
        Me.txt_hora_total_sabado.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_total_sabado.Location = New System.Drawing.Point(335, 158)
        Me.txt_hora_total_sabado.Name = "txt_hora_total_sabado"
        Me.txt_hora_total_sabado.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_total_sabado.TabIndex = 35
        '
        'txt_hora_saida_02_sabado
        '
        Me.txt_hora_saida_02_sabado.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_saida_02_sabado.Location = New System.Drawing.Point(269, 158)
        Me.txt_hora_saida_02_sabado.Name = "txt_hora_saida_02_sabado"
        Me.txt_hora_saida_02_sabado.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_saida_02_sabado.TabIndex = 34
        '
        'txt_hora_entrada_02_sabado
        '
        Me.txt_hora_entrada_02_sabado.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_entrada_02_sabado.Location = New System.Drawing.Point(203, 158)
        Me.txt_hora_entrada_02_sabado.Name = "txt_hora_entrada_02_sabado"
        Me.txt_hora_entrada_02_sabado.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_entrada_02_sabado.TabIndex = 33
        '
        'txt_hora_saida_01_sabado
        '
        Me.txt_hora_saida_01_sabado.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_saida_01_sabado.Location = New System.Drawing.Point(137, 157)
        Me.txt_hora_saida_01_sabado.Name = "txt_hora_saida_01_sabado"
        Me.txt_hora_saida_01_sabado.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_saida_01_sabado.TabIndex = 32
        '
        'txt_hora_entrada_01_sabado
        '
        Me.txt_hora_entrada_01_sabado.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_entrada_01_sabado.Location = New System.Drawing.Point(71, 158)
        Me.txt_hora_entrada_01_sabado.Name = "txt_hora_entrada_01_sabado"
        Me.txt_hora_entrada_01_sabado.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_entrada_01_sabado.TabIndex = 31
        '
        'txt_hora_saida_02_sexta
        '
        Me.txt_hora_saida_02_sexta.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_saida_02_sexta.Location = New System.Drawing.Point(269, 131)
        Me.txt_hora_saida_02_sexta.Name = "txt_hora_saida_02_sexta"
        Me.txt_hora_saida_02_sexta.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_saida_02_sexta.TabIndex = 30
        '
        'txt_hora_total_sexta
        '
        Me.txt_hora_total_sexta.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_total_sexta.Location = New System.Drawing.Point(335, 132)
        Me.txt_hora_total_sexta.Name = "txt_hora_total_sexta"
        Me.txt_hora_total_sexta.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_total_sexta.TabIndex = 30
        '
        'txt_hora_entrada_02_sexta
        '
        Me.txt_hora_entrada_02_sexta.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_entrada_02_sexta.Location = New System.Drawing.Point(203, 131)
        Me.txt_hora_entrada_02_sexta.Name = "txt_hora_entrada_02_sexta"
        Me.txt_hora_entrada_02_sexta.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_entrada_02_sexta.TabIndex = 29
        '
        'txt_hora_saida_01_sexta
        '
        Me.txt_hora_saida_01_sexta.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_saida_01_sexta.Location = New System.Drawing.Point(137, 131)
        Me.txt_hora_saida_01_sexta.Name = "txt_hora_saida_01_sexta"
        Me.txt_hora_saida_01_sexta.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_saida_01_sexta.TabIndex = 28
        '
        'txt_hora_entrada_01_sexta
        '
        Me.txt_hora_entrada_01_sexta.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_entrada_01_sexta.Location = New System.Drawing.Point(71, 132)
        Me.txt_hora_entrada_01_sexta.Name = "txt_hora_entrada_01_sexta"
        Me.txt_hora_entrada_01_sexta.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_entrada_01_sexta.TabIndex = 27
        '
        'txt_hora_total_quinta
        '
        Me.txt_hora_total_quinta.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_total_quinta.Location = New System.Drawing.Point(335, 106)
        Me.txt_hora_total_quinta.Name = "txt_hora_total_quinta"
        Me.txt_hora_total_quinta.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_total_quinta.TabIndex = 26
        '
        'txt_hora_saida_02_quinta
        '
        Me.txt_hora_saida_02_quinta.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_saida_02_quinta.Location = New System.Drawing.Point(270, 106)
        Me.txt_hora_saida_02_quinta.Name = "txt_hora_saida_02_quinta"
        Me.txt_hora_saida_02_quinta.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_saida_02_quinta.TabIndex = 25
        '
        'txt_hora_entrada_02_quinta
        '
        Me.txt_hora_entrada_02_quinta.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_entrada_02_quinta.Location = New System.Drawing.Point(203, 106)
        Me.txt_hora_entrada_02_quinta.Name = "txt_hora_entrada_02_quinta"
        Me.txt_hora_entrada_02_quinta.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_entrada_02_quinta.TabIndex = 24
        '
        'txt_hora_saida_01_quinta
        '
        Me.txt_hora_saida_01_quinta.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_saida_01_quinta.Location = New System.Drawing.Point(137, 105)
        Me.txt_hora_saida_01_quinta.Name = "txt_hora_saida_01_quinta"
        Me.txt_hora_saida_01_quinta.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_saida_01_quinta.TabIndex = 23
        '
        'txt_hora_entrada_01_quinta
        '
        Me.txt_hora_entrada_01_quinta.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_entrada_01_quinta.Location = New System.Drawing.Point(71, 106)
        Me.txt_hora_entrada_01_quinta.Name = "txt_hora_entrada_01_quinta"
        Me.txt_hora_entrada_01_quinta.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_entrada_01_quinta.TabIndex = 22
        '
        'txt_hora_total_quarta
        '
        Me.txt_hora_total_quarta.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_total_quarta.Location = New System.Drawing.Point(335, 80)
        Me.txt_hora_total_quarta.Name = "txt_hora_total_quarta"
        Me.txt_hora_total_quarta.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_total_quarta.TabIndex = 21
        '
        'txt_hora_saida_02_quarta
        '
        Me.txt_hora_saida_02_quarta.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_saida_02_quarta.Location = New System.Drawing.Point(269, 80)
        Me.txt_hora_saida_02_quarta.Name = "txt_hora_saida_02_quarta"
        Me.txt_hora_saida_02_quarta.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_saida_02_quarta.TabIndex = 20
        '
        'txt_hora_entrada_02_quarta
        '
        Me.txt_hora_entrada_02_quarta.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_entrada_02_quarta.Location = New System.Drawing.Point(203, 80)
        Me.txt_hora_entrada_02_quarta.Name = "txt_hora_entrada_02_quarta"
        Me.txt_hora_entrada_02_quarta.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_entrada_02_quarta.TabIndex = 19
        '
        'txt_hora_saida_01_quarta
        '
        Me.txt_hora_saida_01_quarta.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_saida_01_quarta.Location = New System.Drawing.Point(137, 80)
        Me.txt_hora_saida_01_quarta.Name = "txt_hora_saida_01_quarta"
        Me.txt_hora_saida_01_quarta.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_saida_01_quarta.TabIndex = 18
        '
        'txt_hora_entrada_01_quarta
        '
        Me.txt_hora_entrada_01_quarta.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_entrada_01_quarta.Location = New System.Drawing.Point(71, 80)
        Me.txt_hora_entrada_01_quarta.Name = "txt_hora_entrada_01_quarta"
        Me.txt_hora_entrada_01_quarta.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_entrada_01_quarta.TabIndex = 17
        '
        'txt_hora_total_terca
        '
        Me.txt_hora_total_terca.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_total_terca.Location = New System.Drawing.Point(335, 54)
        Me.txt_hora_total_terca.Name = "txt_hora_total_terca"
        Me.txt_hora_total_terca.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_total_terca.TabIndex = 16
        '
        'txt_hora_saida_02_terca
        '
        Me.txt_hora_saida_02_terca.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_saida_02_terca.Location = New System.Drawing.Point(269, 54)
        Me.txt_hora_saida_02_terca.Name = "txt_hora_saida_02_terca"
        Me.txt_hora_saida_02_terca.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_saida_02_terca.TabIndex = 15
        '
        'txt_hora_entrada_02_terca
        '
        Me.txt_hora_entrada_02_terca.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_entrada_02_terca.Location = New System.Drawing.Point(203, 55)
        Me.txt_hora_entrada_02_terca.Name = "txt_hora_entrada_02_terca"
        Me.txt_hora_entrada_02_terca.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_entrada_02_terca.TabIndex = 14
        '
        'txt_hora_saida_01_terca
        '
        Me.txt_hora_saida_01_terca.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_saida_01_terca.Location = New System.Drawing.Point(137, 55)
        Me.txt_hora_saida_01_terca.Name = "txt_hora_saida_01_terca"
        Me.txt_hora_saida_01_terca.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_saida_01_terca.TabIndex = 13
        '
        'txt_hora_entrada_01_terca
        '
        Me.txt_hora_entrada_01_terca.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_entrada_01_terca.Location = New System.Drawing.Point(71, 54)
        Me.txt_hora_entrada_01_terca.Name = "txt_hora_entrada_01_terca"
        Me.txt_hora_entrada_01_terca.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_entrada_01_terca.TabIndex = 12
        '
        'txt_hora_total_segunda
        '
        Me.txt_hora_total_segunda.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_total_segunda.Location = New System.Drawing.Point(335, 28)
        Me.txt_hora_total_segunda.Name = "txt_hora_total_segunda"
        Me.txt_hora_total_segunda.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_total_segunda.TabIndex = 11
        '
        'txt_hora_saida_02_segunda
        '
        Me.txt_hora_saida_02_segunda.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_saida_02_segunda.Location = New System.Drawing.Point(269, 28)
        Me.txt_hora_saida_02_segunda.Name = "txt_hora_saida_02_segunda"
        Me.txt_hora_saida_02_segunda.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_saida_02_segunda.TabIndex = 10
        '
        'txt_hora_entrada_02_segunda
        '
        Me.txt_hora_entrada_02_segunda.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_entrada_02_segunda.Location = New System.Drawing.Point(203, 28)
        Me.txt_hora_entrada_02_segunda.Name = "txt_hora_entrada_02_segunda"
        Me.txt_hora_entrada_02_segunda.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_entrada_02_segunda.TabIndex = 9
        '
        'txt_hora_saida_01_segunda
        '
        Me.txt_hora_saida_01_segunda.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_saida_01_segunda.Location = New System.Drawing.Point(137, 28)
        Me.txt_hora_saida_01_segunda.Name = "txt_hora_saida_01_segunda"
        Me.txt_hora_saida_01_segunda.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_saida_01_segunda.TabIndex = 8
        '
        'txt_hora_entrada_01_segunda
        '
        Me.txt_hora_entrada_01_segunda.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora_entrada_01_segunda.Location = New System.Drawing.Point(71, 28)
        Me.txt_hora_entrada_01_segunda.Name = "txt_hora_entrada_01_segunda"
        Me.txt_hora_entrada_01_segunda.Size = New System.Drawing.Size(60, 20)
        Me.txt_hora_entrada_01_segunda.TabIndex = 7
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(20, 186)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(49, 13)
        Me.Label62.TabIndex = 6
        Me.Label62.Text = "Domingo"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(24, 161)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(44, 13)
        Me.Label61.TabIndex = 5
        Me.Label61.Text = "Sábado"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(33, 135)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(34, 13)
        Me.Label60.TabIndex = 4
        Me.Label60.Text = "Sexta"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(30, 108)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(38, 13)
        Me.Label59.TabIndex = 3
        Me.Label59.Text = "Quinta"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(30, 84)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(39, 13)
        Me.Label58.TabIndex = 2
        Me.Label58.Text = "Quarta"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(33, 57)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(35, 13)
        Me.Label57.TabIndex = 1
        Me.Label57.Text = "Terça"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(18, 31)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(50, 13)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "Segunda"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label50)
        Me.Panel1.Controls.Add(Me.txt_comissao_04)
        Me.Panel1.Controls.Add(Me.Label49)
        Me.Panel1.Controls.Add(Me.txt_comissao_03)
        Me.Panel1.Controls.Add(Me.Label48)
        Me.Panel1.Controls.Add(Me.txt_comissao_02)
        Me.Panel1.Controls.Add(Me.Label47)
        Me.Panel1.Controls.Add(Me.txt_comissao_01)
        Me.Panel1.Controls.Add(Me.Label46)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(679, 288)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(641, 69)
        Me.Panel1.TabIndex = 18
        Me.Panel1.Visible = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(3, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(176, 15)
        Me.Label50.TabIndex = 8
        Me.Label50.Text = "Comissão compartilhada com:"
        '
        'txt_comissao_04
        '
        Me.txt_comissao_04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_comissao_04.Location = New System.Drawing.Point(560, 31)
        Me.txt_comissao_04.Name = "txt_comissao_04"
        Me.txt_comissao_04.Size = New System.Drawing.Size(67, 20)
        Me.txt_comissao_04.TabIndex = 7
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(324, 34)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(103, 13)
        Me.Label49.TabIndex = 6
        Me.Label49.Text = "Convec c/ Ajuda"
        '
        'txt_comissao_03
        '
        Me.txt_comissao_03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_comissao_03.Location = New System.Drawing.Point(427, 31)
        Me.txt_comissao_03.Name = "txt_comissao_03"
        Me.txt_comissao_03.Size = New System.Drawing.Size(58, 20)
        Me.txt_comissao_03.TabIndex = 5
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(496, 35)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(58, 13)
        Me.Label48.TabIndex = 4
        Me.Label48.Text = "Captador"
        '
        'txt_comissao_02
        '
        Me.txt_comissao_02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_comissao_02.Location = New System.Drawing.Point(260, 29)
        Me.txt_comissao_02.Name = "txt_comissao_02"
        Me.txt_comissao_02.Size = New System.Drawing.Size(58, 20)
        Me.txt_comissao_02.TabIndex = 3
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(184, 34)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(69, 13)
        Me.Label47.TabIndex = 2
        Me.Label47.Text = "Convec Só"
        '
        'txt_comissao_01
        '
        Me.txt_comissao_01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_comissao_01.Location = New System.Drawing.Point(122, 31)
        Me.txt_comissao_01.Name = "txt_comissao_01"
        Me.txt_comissao_01.Size = New System.Drawing.Size(58, 20)
        Me.txt_comissao_01.TabIndex = 1
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(3, 34)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(113, 13)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "Compartilhada Proj"
        '
        'bt_contrato_trabalho
        '
        Me.bt_contrato_trabalho.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_contrato_trabalho.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_contrato_trabalho.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_contrato_trabalho.Location = New System.Drawing.Point(11, 285)
        Me.bt_contrato_trabalho.Name = "bt_contrato_trabalho"
        Me.bt_contrato_trabalho.Size = New System.Drawing.Size(230, 37)
        Me.bt_contrato_trabalho.TabIndex = 17
        Me.bt_contrato_trabalho.Text = "Emitir contrato de trabalho"
        Me.bt_contrato_trabalho.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.dt_hora_saida_2)
        Me.GroupBox6.Controls.Add(Me.dt_hora_entrada_2)
        Me.GroupBox6.Controls.Add(Me.dt_hora_saida_1)
        Me.GroupBox6.Controls.Add(Me.dt_hora_entrada_1)
        Me.GroupBox6.Controls.Add(Me.Label42)
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Controls.Add(Me.Label40)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(661, 333)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(263, 107)
        Me.GroupBox6.TabIndex = 16
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Horario"
        Me.GroupBox6.Visible = False
        '
        'dt_hora_saida_2
        '
        Me.dt_hora_saida_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dt_hora_saida_2.Location = New System.Drawing.Point(83, 80)
        Me.dt_hora_saida_2.MaxLength = 5
        Me.dt_hora_saida_2.Name = "dt_hora_saida_2"
        Me.dt_hora_saida_2.Size = New System.Drawing.Size(60, 20)
        Me.dt_hora_saida_2.TabIndex = 23
        '
        'dt_hora_entrada_2
        '
        Me.dt_hora_entrada_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dt_hora_entrada_2.Location = New System.Drawing.Point(157, 53)
        Me.dt_hora_entrada_2.MaxLength = 5
        Me.dt_hora_entrada_2.Name = "dt_hora_entrada_2"
        Me.dt_hora_entrada_2.Size = New System.Drawing.Size(73, 20)
        Me.dt_hora_entrada_2.TabIndex = 22
        '
        'dt_hora_saida_1
        '
        Me.dt_hora_saida_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dt_hora_saida_1.Location = New System.Drawing.Point(83, 53)
        Me.dt_hora_saida_1.MaxLength = 5
        Me.dt_hora_saida_1.Name = "dt_hora_saida_1"
        Me.dt_hora_saida_1.Size = New System.Drawing.Size(60, 20)
        Me.dt_hora_saida_1.TabIndex = 21
        '
        'dt_hora_entrada_1
        '
        Me.dt_hora_entrada_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dt_hora_entrada_1.Location = New System.Drawing.Point(84, 27)
        Me.dt_hora_entrada_1.MaxLength = 5
        Me.dt_hora_entrada_1.Name = "dt_hora_entrada_1"
        Me.dt_hora_entrada_1.Size = New System.Drawing.Size(59, 20)
        Me.dt_hora_entrada_1.TabIndex = 20
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(25, 77)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(36, 13)
        Me.Label42.TabIndex = 19
        Me.Label42.Text = "Saída"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(25, 52)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(48, 13)
        Me.Label41.TabIndex = 18
        Me.Label41.Text = "Intervalo"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(25, 27)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(44, 13)
        Me.Label40.TabIndex = 17
        Me.Label40.Text = "Entrada"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txt_banco_deposito)
        Me.GroupBox5.Controls.Add(Me.txt_conta)
        Me.GroupBox5.Controls.Add(Me.Label39)
        Me.GroupBox5.Controls.Add(Me.txt_agencia)
        Me.GroupBox5.Controls.Add(Me.cmb_banco)
        Me.GroupBox5.Controls.Add(Me.Label38)
        Me.GroupBox5.Controls.Add(Me.Label37)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(258, 58)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(412, 80)
        Me.GroupBox5.TabIndex = 15
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Dados para Depósito"
        '
        'txt_banco_deposito
        '
        Me.txt_banco_deposito.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_banco_deposito.Location = New System.Drawing.Point(59, 21)
        Me.txt_banco_deposito.Name = "txt_banco_deposito"
        Me.txt_banco_deposito.Size = New System.Drawing.Size(59, 20)
        Me.txt_banco_deposito.TabIndex = 12
        '
        'txt_conta
        '
        Me.txt_conta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_conta.Location = New System.Drawing.Point(214, 47)
        Me.txt_conta.MaxLength = 15
        Me.txt_conta.Name = "txt_conta"
        Me.txt_conta.Size = New System.Drawing.Size(147, 20)
        Me.txt_conta.TabIndex = 15
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(176, 50)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(35, 13)
        Me.Label39.TabIndex = 13
        Me.Label39.Text = "Conta"
        '
        'txt_agencia
        '
        Me.txt_agencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_agencia.Location = New System.Drawing.Point(59, 47)
        Me.txt_agencia.MaxLength = 10
        Me.txt_agencia.Name = "txt_agencia"
        Me.txt_agencia.Size = New System.Drawing.Size(100, 20)
        Me.txt_agencia.TabIndex = 14
        '
        'cmb_banco
        '
        Me.cmb_banco.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_banco.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_banco.FormattingEnabled = True
        Me.cmb_banco.Location = New System.Drawing.Point(125, 20)
        Me.cmb_banco.Name = "cmb_banco"
        Me.cmb_banco.Size = New System.Drawing.Size(121, 21)
        Me.cmb_banco.TabIndex = 13
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(10, 51)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(46, 13)
        Me.Label38.TabIndex = 1
        Me.Label38.Text = "Agência"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(19, 25)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(38, 13)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "Banco"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txt_comissao)
        Me.GroupBox4.Controls.Add(Me.txt_ajuda_custo)
        Me.GroupBox4.Controls.Add(Me.txt_salario)
        Me.GroupBox4.Controls.Add(Me.txt_plano_saude)
        Me.GroupBox4.Controls.Add(Me.txt_salario_familia)
        Me.GroupBox4.Controls.Add(Me.txt_vale_transporte)
        Me.GroupBox4.Controls.Add(Me.txt_seguro_vida)
        Me.GroupBox4.Controls.Add(Me.txt_vale_refeicao)
        Me.GroupBox4.Controls.Add(Me.txt_vale_combustivel)
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Controls.Add(Me.Label35)
        Me.GroupBox4.Controls.Add(Me.Label34)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(11, 58)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(230, 221)
        Me.GroupBox4.TabIndex = 14
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Composição Salário"
        '
        'txt_comissao
        '
        Me.txt_comissao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_comissao.Location = New System.Drawing.Point(111, 60)
        Me.txt_comissao.MaxLength = 10
        Me.txt_comissao.Name = "txt_comissao"
        Me.txt_comissao.Size = New System.Drawing.Size(100, 20)
        Me.txt_comissao.TabIndex = 5
        '
        'txt_ajuda_custo
        '
        Me.txt_ajuda_custo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_ajuda_custo.Location = New System.Drawing.Point(111, 38)
        Me.txt_ajuda_custo.MaxLength = 10
        Me.txt_ajuda_custo.Name = "txt_ajuda_custo"
        Me.txt_ajuda_custo.Size = New System.Drawing.Size(100, 20)
        Me.txt_ajuda_custo.TabIndex = 4
        '
        'txt_salario
        '
        Me.txt_salario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_salario.Location = New System.Drawing.Point(111, 16)
        Me.txt_salario.MaxLength = 10
        Me.txt_salario.Name = "txt_salario"
        Me.txt_salario.Size = New System.Drawing.Size(100, 20)
        Me.txt_salario.TabIndex = 3
        '
        'txt_plano_saude
        '
        Me.txt_plano_saude.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_plano_saude.Location = New System.Drawing.Point(111, 170)
        Me.txt_plano_saude.MaxLength = 10
        Me.txt_plano_saude.Name = "txt_plano_saude"
        Me.txt_plano_saude.Size = New System.Drawing.Size(100, 20)
        Me.txt_plano_saude.TabIndex = 10
        '
        'txt_salario_familia
        '
        Me.txt_salario_familia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_salario_familia.Location = New System.Drawing.Point(111, 82)
        Me.txt_salario_familia.MaxLength = 10
        Me.txt_salario_familia.Name = "txt_salario_familia"
        Me.txt_salario_familia.Size = New System.Drawing.Size(100, 20)
        Me.txt_salario_familia.TabIndex = 6
        '
        'txt_vale_transporte
        '
        Me.txt_vale_transporte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_vale_transporte.Location = New System.Drawing.Point(111, 126)
        Me.txt_vale_transporte.MaxLength = 10
        Me.txt_vale_transporte.Name = "txt_vale_transporte"
        Me.txt_vale_transporte.Size = New System.Drawing.Size(100, 20)
        Me.txt_vale_transporte.TabIndex = 8
        '
        'txt_seguro_vida
        '
        Me.txt_seguro_vida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_seguro_vida.Location = New System.Drawing.Point(111, 192)
        Me.txt_seguro_vida.MaxLength = 10
        Me.txt_seguro_vida.Name = "txt_seguro_vida"
        Me.txt_seguro_vida.Size = New System.Drawing.Size(100, 20)
        Me.txt_seguro_vida.TabIndex = 11
        '
        'txt_vale_refeicao
        '
        Me.txt_vale_refeicao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_vale_refeicao.Location = New System.Drawing.Point(111, 104)
        Me.txt_vale_refeicao.MaxLength = 10
        Me.txt_vale_refeicao.Name = "txt_vale_refeicao"
        Me.txt_vale_refeicao.Size = New System.Drawing.Size(100, 20)
        Me.txt_vale_refeicao.TabIndex = 7
        '
        'txt_vale_combustivel
        '
        Me.txt_vale_combustivel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_vale_combustivel.Location = New System.Drawing.Point(111, 148)
        Me.txt_vale_combustivel.MaxLength = 10
        Me.txt_vale_combustivel.Name = "txt_vale_combustivel"
        Me.txt_vale_combustivel.Size = New System.Drawing.Size(100, 20)
        Me.txt_vale_combustivel.TabIndex = 9
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(28, 196)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(80, 13)
        Me.Label36.TabIndex = 8
        Me.Label36.Text = "Seguro de Vida"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(41, 174)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(68, 13)
        Me.Label35.TabIndex = 7
        Me.Label35.Text = "Plano Saúde"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Green
        Me.Label34.Location = New System.Drawing.Point(20, 152)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(88, 13)
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "Vale Combustivel"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Green
        Me.Label33.Location = New System.Drawing.Point(27, 129)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(82, 13)
        Me.Label33.TabIndex = 5
        Me.Label33.Text = "Vale Transporte"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.Green
        Me.Label32.Location = New System.Drawing.Point(34, 107)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(74, 13)
        Me.Label32.TabIndex = 4
        Me.Label32.Text = "Vale Refeição"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Green
        Me.Label31.Location = New System.Drawing.Point(34, 85)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(74, 13)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "Salário Familia"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Green
        Me.Label30.Location = New System.Drawing.Point(39, 63)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(69, 13)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "Comissão (%)"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.Green
        Me.Label29.Location = New System.Drawing.Point(30, 41)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(79, 13)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "Ajuda de Custo"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(69, 19)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(39, 13)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Salário"
        '
        'txt_cota_mensal
        '
        Me.txt_cota_mensal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cota_mensal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cota_mensal.Location = New System.Drawing.Point(489, 29)
        Me.txt_cota_mensal.MaxLength = 10
        Me.txt_cota_mensal.Name = "txt_cota_mensal"
        Me.txt_cota_mensal.Size = New System.Drawing.Size(100, 20)
        Me.txt_cota_mensal.TabIndex = 2
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(419, 33)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(66, 13)
        Me.Label27.TabIndex = 12
        Me.Label27.Text = "Cota Mensal"
        '
        'txt_cargo
        '
        Me.txt_cargo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cargo.Location = New System.Drawing.Point(89, 29)
        Me.txt_cargo.MaxLength = 30
        Me.txt_cargo.Name = "txt_cargo"
        Me.txt_cargo.Size = New System.Drawing.Size(280, 20)
        Me.txt_cargo.TabIndex = 1
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(52, 32)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(35, 13)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "Cargo"
        '
        'txt_observacao
        '
        Me.txt_observacao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_observacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_observacao.Location = New System.Drawing.Point(89, 6)
        Me.txt_observacao.MaxLength = 50
        Me.txt_observacao.Name = "txt_observacao"
        Me.txt_observacao.Size = New System.Drawing.Size(594, 20)
        Me.txt_observacao.TabIndex = 0
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(23, 9)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(65, 13)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Observação"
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
        Me.bt_salvar.TabIndex = 69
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
        Me.bt_sair.Location = New System.Drawing.Point(12, 208)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 73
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
        Me.bt_limpar.Location = New System.Drawing.Point(12, 159)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(135, 45)
        Me.bt_limpar.TabIndex = 72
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
        Me.bt_pesquisar.Location = New System.Drawing.Point(12, 110)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(135, 45)
        Me.bt_pesquisar.TabIndex = 71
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
        Me.bt_excluir.Location = New System.Drawing.Point(12, 61)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(135, 45)
        Me.bt_excluir.TabIndex = 70
        Me.bt_excluir.Text = "Excluir [F3]"
        Me.bt_excluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_excluir.UseVisualStyleBackColor = False
        '
        'frm_cad_usuario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(849, 449)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.tb_dados)
        Me.Controls.Add(Me.bt_excluir)
        Me.Controls.Add(Me.bt_limpar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_cad_usuario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro/Manutenção de Usuário"
        Me.tb_dados.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
