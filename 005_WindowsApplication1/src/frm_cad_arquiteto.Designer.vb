<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_arquiteto
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_codigo = New System.Windows.Forms.TextBox()
        Me.txt_nome = New System.Windows.Forms.TextBox()
        Me.txt_endereco = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.dt_data = New System.Windows.Forms.DateTimePicker()
        Me.txt_bairro = New System.Windows.Forms.TextBox()
        Me.txt_cidade = New System.Windows.Forms.TextBox()
        Me.txt_cep = New System.Windows.Forms.TextBox()
        Me.txt_uf = New System.Windows.Forms.TextBox()
        Me.txt_complemento = New System.Windows.Forms.TextBox()
        Me.txt_telefone = New System.Windows.Forms.TextBox()
        Me.txt_celular = New System.Windows.Forms.TextBox()
        Me.txt_email = New System.Windows.Forms.TextBox()
        Me.txt_comissao = New System.Windows.Forms.TextBox()
        Me.txt_cargo_na_empresa_arquiteto = New System.Windows.Forms.TextBox()
        Me.txt_e_mail_empresa_arquiteto = New System.Windows.Forms.TextBox()
        Me.txt_telefone_empresa_arquiteto = New System.Windows.Forms.TextBox()
        Me.txt_uf_empresa_arquiteto = New System.Windows.Forms.TextBox()
        Me.txt_cidade_empresa_arquiteto = New System.Windows.Forms.TextBox()
        Me.txt_bairro_empresa_arquiteto = New System.Windows.Forms.TextBox()
        Me.txt_endereco_empresa_arquiteto = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txt_empresa_arquiteto = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.bt_relatorio = New System.Windows.Forms.Button()
        Me.bt_excluir = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txt_facebook = New System.Windows.Forms.TextBox()
        Me.txt_instagram = New System.Windows.Forms.TextBox()
        Me.txt_conjuge = New System.Windows.Forms.TextBox()
        Me.txt_site = New System.Windows.Forms.TextBox()
        Me.txt_contato = New System.Windows.Forms.TextBox()
        Me.txt_frequenta = New System.Windows.Forms.TextBox()
        Me.txt_o_que_faz = New System.Windows.Forms.TextBox()
        Me.txt_relevante_1 = New System.Windows.Forms.TextBox()
        Me.txt_relevante_2 = New System.Windows.Forms.TextBox()
        Me.txt_parceiros = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txt_cpf_arquiteto = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txt_observacao_arquiteto = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cmb_tipo_profissional = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cmb_tipo_comissao = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cmb_classe = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.cmb_status_arquiteto = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txt_descricao_tipo_parceria = New System.Windows.Forms.TextBox()
        Me.cmb_tipo_parceria = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmb_tipo_trabalho = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.dbg_pesquisa = New System.Windows.Forms.DataGridView()
        Me.DataContato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HistoricoContato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txt_observacao_contato = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.dbg_pesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Codigo"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Nome"
        '
        'txt_codigo
        '
        Me.txt_codigo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_codigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_codigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_codigo.Location = New System.Drawing.Point(79, 8)
        Me.txt_codigo.MaxLength = 6
        Me.txt_codigo.Name = "txt_codigo"
        Me.txt_codigo.Size = New System.Drawing.Size(78, 20)
        Me.txt_codigo.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txt_codigo, "Para novo cadastro deixe o código em branco")
        '
        'txt_nome
        '
        Me.txt_nome.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_nome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nome.Location = New System.Drawing.Point(79, 34)
        Me.txt_nome.MaxLength = 50
        Me.txt_nome.Name = "txt_nome"
        Me.txt_nome.Size = New System.Drawing.Size(717, 20)
        Me.txt_nome.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txt_nome, "Informe o nome do arquiteto")
        '
        'txt_endereco
        '
        Me.txt_endereco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_endereco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_endereco.Location = New System.Drawing.Point(79, 60)
        Me.txt_endereco.MaxLength = 50
        Me.txt_endereco.Name = "txt_endereco"
        Me.txt_endereco.Size = New System.Drawing.Size(717, 20)
        Me.txt_endereco.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txt_endereco, "Informe endereço e numero do escritório")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(397, 143)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "CEP"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(534, 142)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(21, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "UF"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 115)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Complemento"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 168)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 13)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Telefone"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(207, 168)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 13)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Celular"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(6, 193)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 13)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "E mail"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(363, 221)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(89, 13)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "Data Nascimento"
        '
        'dt_data
        '
        Me.dt_data.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data.Location = New System.Drawing.Point(473, 218)
        Me.dt_data.Name = "dt_data"
        Me.dt_data.Size = New System.Drawing.Size(120, 20)
        Me.dt_data.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.dt_data, "Informe a data de nascimento")
        Me.dt_data.Value = New Date(2012, 7, 13, 16, 14, 33, 0)
        '
        'txt_bairro
        '
        Me.txt_bairro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_bairro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_bairro.Location = New System.Drawing.Point(79, 86)
        Me.txt_bairro.MaxLength = 30
        Me.txt_bairro.Name = "txt_bairro"
        Me.txt_bairro.Size = New System.Drawing.Size(293, 20)
        Me.txt_bairro.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txt_bairro, "Informe o bairro")
        '
        'txt_cidade
        '
        Me.txt_cidade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cidade.Location = New System.Drawing.Point(79, 138)
        Me.txt_cidade.MaxLength = 30
        Me.txt_cidade.Name = "txt_cidade"
        Me.txt_cidade.Size = New System.Drawing.Size(293, 20)
        Me.txt_cidade.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txt_cidade, "Informe a cidade")
        '
        'txt_cep
        '
        Me.txt_cep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cep.Location = New System.Drawing.Point(431, 139)
        Me.txt_cep.MaxLength = 8
        Me.txt_cep.Name = "txt_cep"
        Me.txt_cep.Size = New System.Drawing.Size(97, 20)
        Me.txt_cep.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.txt_cep, "Informe o cep no formato 00000000")
        '
        'txt_uf
        '
        Me.txt_uf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_uf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_uf.Location = New System.Drawing.Point(561, 139)
        Me.txt_uf.MaxLength = 2
        Me.txt_uf.Name = "txt_uf"
        Me.txt_uf.Size = New System.Drawing.Size(35, 20)
        Me.txt_uf.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.txt_uf, "Informe a UF")
        '
        'txt_complemento
        '
        Me.txt_complemento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_complemento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_complemento.Location = New System.Drawing.Point(79, 112)
        Me.txt_complemento.MaxLength = 30
        Me.txt_complemento.Name = "txt_complemento"
        Me.txt_complemento.Size = New System.Drawing.Size(293, 20)
        Me.txt_complemento.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.txt_complemento, "Informe o complemento. Exemplo: bloco 1 apartamento 44")
        '
        'txt_telefone
        '
        Me.txt_telefone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_telefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_telefone.Location = New System.Drawing.Point(79, 164)
        Me.txt_telefone.MaxLength = 15
        Me.txt_telefone.Name = "txt_telefone"
        Me.txt_telefone.Size = New System.Drawing.Size(120, 20)
        Me.txt_telefone.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.txt_telefone, "Informe o telefone. Pode colocar no formato que preferir.")
        '
        'txt_celular
        '
        Me.txt_celular.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_celular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_celular.Location = New System.Drawing.Point(252, 164)
        Me.txt_celular.MaxLength = 15
        Me.txt_celular.Name = "txt_celular"
        Me.txt_celular.Size = New System.Drawing.Size(120, 20)
        Me.txt_celular.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.txt_celular, "Informe o celular. Pode colocar o formato que preferir")
        '
        'txt_email
        '
        Me.txt_email.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_email.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_email.Location = New System.Drawing.Point(79, 190)
        Me.txt_email.MaxLength = 50
        Me.txt_email.Name = "txt_email"
        Me.txt_email.Size = New System.Drawing.Size(723, 20)
        Me.txt_email.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.txt_email, "Informe o email")
        '
        'txt_comissao
        '
        Me.txt_comissao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_comissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_comissao.Location = New System.Drawing.Point(252, 216)
        Me.txt_comissao.Name = "txt_comissao"
        Me.txt_comissao.Size = New System.Drawing.Size(78, 20)
        Me.txt_comissao.TabIndex = 13
        Me.txt_comissao.Text = "0,00"
        Me.ToolTip1.SetToolTip(Me.txt_comissao, "Informe o percentual de comissão")
        '
        'txt_cargo_na_empresa_arquiteto
        '
        Me.txt_cargo_na_empresa_arquiteto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cargo_na_empresa_arquiteto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cargo_na_empresa_arquiteto.Location = New System.Drawing.Point(130, 172)
        Me.txt_cargo_na_empresa_arquiteto.MaxLength = 30
        Me.txt_cargo_na_empresa_arquiteto.Name = "txt_cargo_na_empresa_arquiteto"
        Me.txt_cargo_na_empresa_arquiteto.Size = New System.Drawing.Size(401, 20)
        Me.txt_cargo_na_empresa_arquiteto.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.txt_cargo_na_empresa_arquiteto, "Informe o cargo do arquiteto ou indicador")
        '
        'txt_e_mail_empresa_arquiteto
        '
        Me.txt_e_mail_empresa_arquiteto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_e_mail_empresa_arquiteto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_e_mail_empresa_arquiteto.Location = New System.Drawing.Point(130, 149)
        Me.txt_e_mail_empresa_arquiteto.MaxLength = 100
        Me.txt_e_mail_empresa_arquiteto.Name = "txt_e_mail_empresa_arquiteto"
        Me.txt_e_mail_empresa_arquiteto.Size = New System.Drawing.Size(640, 20)
        Me.txt_e_mail_empresa_arquiteto.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.txt_e_mail_empresa_arquiteto, "Informe o email")
        '
        'txt_telefone_empresa_arquiteto
        '
        Me.txt_telefone_empresa_arquiteto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_telefone_empresa_arquiteto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_telefone_empresa_arquiteto.Location = New System.Drawing.Point(130, 125)
        Me.txt_telefone_empresa_arquiteto.MaxLength = 15
        Me.txt_telefone_empresa_arquiteto.Name = "txt_telefone_empresa_arquiteto"
        Me.txt_telefone_empresa_arquiteto.Size = New System.Drawing.Size(173, 20)
        Me.txt_telefone_empresa_arquiteto.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.txt_telefone_empresa_arquiteto, "Informe o telefone da empresa ou escritório")
        '
        'txt_uf_empresa_arquiteto
        '
        Me.txt_uf_empresa_arquiteto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_uf_empresa_arquiteto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_uf_empresa_arquiteto.Location = New System.Drawing.Point(577, 101)
        Me.txt_uf_empresa_arquiteto.MaxLength = 2
        Me.txt_uf_empresa_arquiteto.Name = "txt_uf_empresa_arquiteto"
        Me.txt_uf_empresa_arquiteto.Size = New System.Drawing.Size(70, 20)
        Me.txt_uf_empresa_arquiteto.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.txt_uf_empresa_arquiteto, "Informe a UF da empresa ou escritório")
        '
        'txt_cidade_empresa_arquiteto
        '
        Me.txt_cidade_empresa_arquiteto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cidade_empresa_arquiteto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cidade_empresa_arquiteto.Location = New System.Drawing.Point(130, 101)
        Me.txt_cidade_empresa_arquiteto.MaxLength = 30
        Me.txt_cidade_empresa_arquiteto.Name = "txt_cidade_empresa_arquiteto"
        Me.txt_cidade_empresa_arquiteto.Size = New System.Drawing.Size(401, 20)
        Me.txt_cidade_empresa_arquiteto.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.txt_cidade_empresa_arquiteto, "Informe a cidade da empresa ou escritório")
        '
        'txt_bairro_empresa_arquiteto
        '
        Me.txt_bairro_empresa_arquiteto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_bairro_empresa_arquiteto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_bairro_empresa_arquiteto.Location = New System.Drawing.Point(130, 78)
        Me.txt_bairro_empresa_arquiteto.MaxLength = 30
        Me.txt_bairro_empresa_arquiteto.Name = "txt_bairro_empresa_arquiteto"
        Me.txt_bairro_empresa_arquiteto.Size = New System.Drawing.Size(401, 20)
        Me.txt_bairro_empresa_arquiteto.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.txt_bairro_empresa_arquiteto, "Informe o bairro da empresa ou escritório.")
        '
        'txt_endereco_empresa_arquiteto
        '
        Me.txt_endereco_empresa_arquiteto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_endereco_empresa_arquiteto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_endereco_empresa_arquiteto.Location = New System.Drawing.Point(130, 55)
        Me.txt_endereco_empresa_arquiteto.MaxLength = 50
        Me.txt_endereco_empresa_arquiteto.Name = "txt_endereco_empresa_arquiteto"
        Me.txt_endereco_empresa_arquiteto.Size = New System.Drawing.Size(640, 20)
        Me.txt_endereco_empresa_arquiteto.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.txt_endereco_empresa_arquiteto, "Informe o endereço da empresa ou escritório.")
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(31, 172)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 13)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "Cargo"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(30, 149)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(37, 13)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "Email"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(28, 125)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(57, 13)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "Telefone"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(550, 104)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(23, 13)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "UF"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(28, 101)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(46, 13)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "Cidade"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(28, 78)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 13)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Bairro"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(28, 55)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Endereço"
        '
        'txt_empresa_arquiteto
        '
        Me.txt_empresa_arquiteto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_empresa_arquiteto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_empresa_arquiteto.Location = New System.Drawing.Point(130, 31)
        Me.txt_empresa_arquiteto.MaxLength = 50
        Me.txt_empresa_arquiteto.Name = "txt_empresa_arquiteto"
        Me.txt_empresa_arquiteto.Size = New System.Drawing.Size(640, 20)
        Me.txt_empresa_arquiteto.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.txt_empresa_arquiteto, "Informe a empresa onde o arquiteto trabalha, ou o nome do escritório.")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(28, 31)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Empresa"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(6, 10)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(46, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Codigo"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(6, 36)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(35, 13)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "Nome"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(6, 63)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(53, 13)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "Endereco"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(6, 90)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(34, 13)
        Me.Label25.TabIndex = 6
        Me.Label25.Text = "Bairro"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(6, 142)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(40, 13)
        Me.Label26.TabIndex = 7
        Me.Label26.Text = "Cidade"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(180, 219)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(52, 13)
        Me.Label30.TabIndex = 14
        Me.Label30.Text = "Comissao"
        '
        'bt_relatorio
        '
        Me.bt_relatorio.BackColor = System.Drawing.Color.SlateGray
        Me.bt_relatorio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_relatorio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_relatorio.ForeColor = System.Drawing.Color.White
        Me.bt_relatorio.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_relatorio.Location = New System.Drawing.Point(12, 199)
        Me.bt_relatorio.Name = "bt_relatorio"
        Me.bt_relatorio.Size = New System.Drawing.Size(135, 45)
        Me.bt_relatorio.TabIndex = 28
        Me.bt_relatorio.Text = "Relação [F6]"
        Me.bt_relatorio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.bt_relatorio, "Relatório de arquitetos")
        Me.bt_relatorio.UseVisualStyleBackColor = False
        '
        'bt_excluir
        '
        Me.bt_excluir.BackColor = System.Drawing.Color.SlateGray
        Me.bt_excluir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_excluir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_excluir.ForeColor = System.Drawing.Color.White
        Me.bt_excluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_excluir.Location = New System.Drawing.Point(12, 55)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(135, 45)
        Me.bt_excluir.TabIndex = 25
        Me.bt_excluir.Text = "Excluir [F3]"
        Me.bt_excluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.bt_excluir, "Excluir registro")
        Me.bt_excluir.UseVisualStyleBackColor = False
        '
        'bt_limpar
        '
        Me.bt_limpar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_limpar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_limpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.White
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(12, 151)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(135, 45)
        Me.bt_limpar.TabIndex = 27
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.bt_limpar, "Limpar formulário")
        Me.bt_limpar.UseVisualStyleBackColor = False
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_pesquisar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.White
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(12, 103)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(135, 45)
        Me.bt_pesquisar.TabIndex = 26
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.bt_pesquisar, "Pesquisar registro")
        Me.bt_pesquisar.UseVisualStyleBackColor = False
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.White
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(12, 7)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(135, 45)
        Me.bt_salvar.TabIndex = 24
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.bt_salvar, "Salvar registro")
        Me.bt_salvar.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(12, 248)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 29
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.bt_sair, "Sair do formulário")
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.txt_cargo_na_empresa_arquiteto)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.txt_e_mail_empresa_arquiteto)
        Me.Panel1.Controls.Add(Me.txt_empresa_arquiteto)
        Me.Panel1.Controls.Add(Me.txt_telefone_empresa_arquiteto)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.txt_uf_empresa_arquiteto)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.txt_cidade_empresa_arquiteto)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.txt_bairro_empresa_arquiteto)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.txt_endereco_empresa_arquiteto)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(6, 375)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(799, 205)
        Me.Panel1.TabIndex = 25
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(30, 9)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(117, 13)
        Me.Label31.TabIndex = 22
        Me.Label31.Text = "Dados profissionais"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(160, 220)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(15, 13)
        Me.Label32.TabIndex = 29
        Me.Label32.Text = "%"
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'txt_facebook
        '
        Me.txt_facebook.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_facebook.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_facebook.Location = New System.Drawing.Point(79, 297)
        Me.txt_facebook.MaxLength = 100
        Me.txt_facebook.Name = "txt_facebook"
        Me.txt_facebook.Size = New System.Drawing.Size(319, 20)
        Me.txt_facebook.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.txt_facebook, "Informe o telefone. Pode colocar no formato que preferir.")
        '
        'txt_instagram
        '
        Me.txt_instagram.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_instagram.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_instagram.Location = New System.Drawing.Point(463, 299)
        Me.txt_instagram.MaxLength = 100
        Me.txt_instagram.Name = "txt_instagram"
        Me.txt_instagram.Size = New System.Drawing.Size(342, 20)
        Me.txt_instagram.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.txt_instagram, "Informe o telefone. Pode colocar no formato que preferir.")
        '
        'txt_conjuge
        '
        Me.txt_conjuge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_conjuge.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_conjuge.Location = New System.Drawing.Point(79, 325)
        Me.txt_conjuge.MaxLength = 100
        Me.txt_conjuge.Name = "txt_conjuge"
        Me.txt_conjuge.Size = New System.Drawing.Size(727, 20)
        Me.txt_conjuge.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.txt_conjuge, "Informe o telefone. Pode colocar no formato que preferir.")
        '
        'txt_site
        '
        Me.txt_site.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_site.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_site.Location = New System.Drawing.Point(79, 271)
        Me.txt_site.MaxLength = 100
        Me.txt_site.Name = "txt_site"
        Me.txt_site.Size = New System.Drawing.Size(727, 20)
        Me.txt_site.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.txt_site, "Informe o telefone. Pode colocar no formato que preferir.")
        '
        'txt_contato
        '
        Me.txt_contato.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_contato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_contato.Location = New System.Drawing.Point(79, 245)
        Me.txt_contato.MaxLength = 100
        Me.txt_contato.Name = "txt_contato"
        Me.txt_contato.Size = New System.Drawing.Size(727, 20)
        Me.txt_contato.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.txt_contato, "Informe o telefone. Pode colocar no formato que preferir.")
        '
        'txt_frequenta
        '
        Me.txt_frequenta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_frequenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_frequenta.Location = New System.Drawing.Point(96, 89)
        Me.txt_frequenta.MaxLength = 100
        Me.txt_frequenta.Multiline = True
        Me.txt_frequenta.Name = "txt_frequenta"
        Me.txt_frequenta.Size = New System.Drawing.Size(1027, 36)
        Me.txt_frequenta.TabIndex = 47
        Me.ToolTip1.SetToolTip(Me.txt_frequenta, "Informe o telefone. Pode colocar no formato que preferir.")
        '
        'txt_o_que_faz
        '
        Me.txt_o_que_faz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_o_que_faz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_o_que_faz.Location = New System.Drawing.Point(95, 130)
        Me.txt_o_que_faz.MaxLength = 100
        Me.txt_o_que_faz.Multiline = True
        Me.txt_o_que_faz.Name = "txt_o_que_faz"
        Me.txt_o_que_faz.Size = New System.Drawing.Size(1027, 36)
        Me.txt_o_que_faz.TabIndex = 49
        Me.ToolTip1.SetToolTip(Me.txt_o_que_faz, "Informe o telefone. Pode colocar no formato que preferir.")
        '
        'txt_relevante_1
        '
        Me.txt_relevante_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_relevante_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_relevante_1.Location = New System.Drawing.Point(95, 171)
        Me.txt_relevante_1.MaxLength = 100
        Me.txt_relevante_1.Multiline = True
        Me.txt_relevante_1.Name = "txt_relevante_1"
        Me.txt_relevante_1.Size = New System.Drawing.Size(1027, 36)
        Me.txt_relevante_1.TabIndex = 51
        Me.ToolTip1.SetToolTip(Me.txt_relevante_1, "Informe o telefone. Pode colocar no formato que preferir.")
        '
        'txt_relevante_2
        '
        Me.txt_relevante_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_relevante_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_relevante_2.Location = New System.Drawing.Point(95, 213)
        Me.txt_relevante_2.MaxLength = 100
        Me.txt_relevante_2.Multiline = True
        Me.txt_relevante_2.Name = "txt_relevante_2"
        Me.txt_relevante_2.Size = New System.Drawing.Size(1027, 45)
        Me.txt_relevante_2.TabIndex = 53
        Me.ToolTip1.SetToolTip(Me.txt_relevante_2, "Informe o telefone. Pode colocar no formato que preferir.")
        '
        'txt_parceiros
        '
        Me.txt_parceiros.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_parceiros.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_parceiros.Location = New System.Drawing.Point(95, 263)
        Me.txt_parceiros.MaxLength = 100
        Me.txt_parceiros.Multiline = True
        Me.txt_parceiros.Name = "txt_parceiros"
        Me.txt_parceiros.Size = New System.Drawing.Size(1027, 45)
        Me.txt_parceiros.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.txt_parceiros, "Informe o telefone. Pode colocar no formato que preferir.")
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(613, 220)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(27, 13)
        Me.Label33.TabIndex = 30
        Me.Label33.Text = "CPF"
        '
        'txt_cpf_arquiteto
        '
        Me.txt_cpf_arquiteto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cpf_arquiteto.Location = New System.Drawing.Point(647, 217)
        Me.txt_cpf_arquiteto.MaxLength = 11
        Me.txt_cpf_arquiteto.Name = "txt_cpf_arquiteto"
        Me.txt_cpf_arquiteto.Size = New System.Drawing.Size(155, 20)
        Me.txt_cpf_arquiteto.TabIndex = 16
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(7, 354)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(65, 13)
        Me.Label34.TabIndex = 32
        Me.Label34.Text = "Observaçao"
        '
        'txt_observacao_arquiteto
        '
        Me.txt_observacao_arquiteto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_observacao_arquiteto.Location = New System.Drawing.Point(79, 350)
        Me.txt_observacao_arquiteto.MaxLength = 200
        Me.txt_observacao_arquiteto.Name = "txt_observacao_arquiteto"
        Me.txt_observacao_arquiteto.Size = New System.Drawing.Size(727, 20)
        Me.txt_observacao_arquiteto.TabIndex = 24
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 299)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "Facebook"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(406, 301)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 13)
        Me.Label12.TabIndex = 40
        Me.Label12.Text = "Instagram"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(7, 327)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(46, 13)
        Me.Label27.TabIndex = 42
        Me.Label27.Text = "Conjuge"
        '
        'cmb_tipo_profissional
        '
        Me.cmb_tipo_profissional.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_tipo_profissional.FormattingEnabled = True
        Me.cmb_tipo_profissional.Items.AddRange(New Object() {"Arquiteto", "Decorador", "Designer", "Engenheiro", "Pedreiro", "Outros"})
        Me.cmb_tipo_profissional.Location = New System.Drawing.Point(286, 8)
        Me.cmb_tipo_profissional.Name = "cmb_tipo_profissional"
        Me.cmb_tipo_profissional.Size = New System.Drawing.Size(158, 21)
        Me.cmb_tipo_profissional.TabIndex = 1
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(177, 11)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(98, 13)
        Me.Label28.TabIndex = 44
        Me.Label28.Text = "Tipo de profissional"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(7, 273)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(25, 13)
        Me.Label29.TabIndex = 46
        Me.Label29.Text = "Site"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(7, 247)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(44, 13)
        Me.Label35.TabIndex = 48
        Me.Label35.Text = "Contato"
        '
        'cmb_tipo_comissao
        '
        Me.cmb_tipo_comissao.FormattingEnabled = True
        Me.cmb_tipo_comissao.Items.AddRange(New Object() {"RT3", "RT5", "RT7", "RT10", "Não", "Grat01", "Grat02", "Grat03"})
        Me.cmb_tipo_comissao.Location = New System.Drawing.Point(79, 215)
        Me.cmb_tipo_comissao.Name = "cmb_tipo_comissao"
        Me.cmb_tipo_comissao.Size = New System.Drawing.Size(82, 21)
        Me.cmb_tipo_comissao.TabIndex = 14
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(6, 218)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(67, 13)
        Me.Label36.TabIndex = 50
        Me.Label36.Text = "Tipo de Com"
        '
        'cmb_classe
        '
        Me.cmb_classe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_classe.FormattingEnabled = True
        Me.cmb_classe.Items.AddRange(New Object() {"A1", "A2", "B", "C", "D", "E", "F", "G"})
        Me.cmb_classe.Location = New System.Drawing.Point(96, 8)
        Me.cmb_classe.Name = "cmb_classe"
        Me.cmb_classe.Size = New System.Drawing.Size(158, 21)
        Me.cmb_classe.TabIndex = 2
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(7, 11)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(82, 13)
        Me.Label37.TabIndex = 52
        Me.Label37.Text = "Enquadramento"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(158, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1150, 635)
        Me.TabControl1.TabIndex = 53
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.cmb_status_arquiteto)
        Me.TabPage1.Controls.Add(Me.Label44)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.cmb_tipo_comissao)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.Label36)
        Me.TabPage1.Controls.Add(Me.txt_codigo)
        Me.TabPage1.Controls.Add(Me.txt_contato)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TabPage1.Controls.Add(Me.txt_nome)
        Me.TabPage1.Controls.Add(Me.txt_site)
        Me.TabPage1.Controls.Add(Me.txt_endereco)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.cmb_tipo_profissional)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.txt_conjuge)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.txt_instagram)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.txt_facebook)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.dt_data)
        Me.TabPage1.Controls.Add(Me.txt_bairro)
        Me.TabPage1.Controls.Add(Me.txt_cidade)
        Me.TabPage1.Controls.Add(Me.txt_cep)
        Me.TabPage1.Controls.Add(Me.txt_observacao_arquiteto)
        Me.TabPage1.Controls.Add(Me.txt_uf)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.txt_complemento)
        Me.TabPage1.Controls.Add(Me.txt_cpf_arquiteto)
        Me.TabPage1.Controls.Add(Me.txt_telefone)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.txt_celular)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.txt_email)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.txt_comissao)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1142, 609)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Informações principais"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'cmb_status_arquiteto
        '
        Me.cmb_status_arquiteto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_status_arquiteto.FormattingEnabled = True
        Me.cmb_status_arquiteto.Items.AddRange(New Object() {"Aberto", "Conquistado", "Perdido", "Abandonado"})
        Me.cmb_status_arquiteto.Location = New System.Drawing.Point(560, 8)
        Me.cmb_status_arquiteto.Name = "cmb_status_arquiteto"
        Me.cmb_status_arquiteto.Size = New System.Drawing.Size(158, 21)
        Me.cmb_status_arquiteto.TabIndex = 2
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(451, 11)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(97, 13)
        Me.Label44.TabIndex = 52
        Me.Label44.Text = "Status do Arquiteto"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txt_descricao_tipo_parceria)
        Me.TabPage2.Controls.Add(Me.cmb_tipo_parceria)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.cmb_tipo_trabalho)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.txt_parceiros)
        Me.TabPage2.Controls.Add(Me.cmb_classe)
        Me.TabPage2.Controls.Add(Me.Label42)
        Me.TabPage2.Controls.Add(Me.txt_relevante_2)
        Me.TabPage2.Controls.Add(Me.Label37)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.txt_relevante_1)
        Me.TabPage2.Controls.Add(Me.Label40)
        Me.TabPage2.Controls.Add(Me.txt_o_que_faz)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.txt_frequenta)
        Me.TabPage2.Controls.Add(Me.Label38)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1142, 609)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Informações Diversas"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'txt_descricao_tipo_parceria
        '
        Me.txt_descricao_tipo_parceria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_descricao_tipo_parceria.Location = New System.Drawing.Point(261, 61)
        Me.txt_descricao_tipo_parceria.Name = "txt_descricao_tipo_parceria"
        Me.txt_descricao_tipo_parceria.Size = New System.Drawing.Size(861, 20)
        Me.txt_descricao_tipo_parceria.TabIndex = 61
        '
        'cmb_tipo_parceria
        '
        Me.cmb_tipo_parceria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_tipo_parceria.FormattingEnabled = True
        Me.cmb_tipo_parceria.Items.AddRange(New Object() {"Indica", "Acompanha", "Fecha", "Repasse", "Não Interessa"})
        Me.cmb_tipo_parceria.Location = New System.Drawing.Point(96, 61)
        Me.cmb_tipo_parceria.Name = "cmb_tipo_parceria"
        Me.cmb_tipo_parceria.Size = New System.Drawing.Size(158, 21)
        Me.cmb_tipo_parceria.TabIndex = 58
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 13)
        Me.Label4.TabIndex = 60
        Me.Label4.Text = "Tipo de parceria"
        '
        'cmb_tipo_trabalho
        '
        Me.cmb_tipo_trabalho.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_tipo_trabalho.FormattingEnabled = True
        Me.cmb_tipo_trabalho.Items.AddRange(New Object() {"Residencial", "Corporativo", "Interior"})
        Me.cmb_tipo_trabalho.Location = New System.Drawing.Point(96, 35)
        Me.cmb_tipo_trabalho.Name = "cmb_tipo_trabalho"
        Me.cmb_tipo_trabalho.Size = New System.Drawing.Size(158, 21)
        Me.cmb_tipo_trabalho.TabIndex = 57
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 59
        Me.Label3.Text = "Tipo Trabalho"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(5, 265)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(51, 13)
        Me.Label42.TabIndex = 56
        Me.Label42.Text = "Parceiros"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(5, 215)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(65, 13)
        Me.Label41.TabIndex = 54
        Me.Label41.Text = "Relevante 2"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(5, 173)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(65, 13)
        Me.Label40.TabIndex = 52
        Me.Label40.Text = "Relevante 1"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(7, 132)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(53, 13)
        Me.Label39.TabIndex = 50
        Me.Label39.Text = "O que faz"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(6, 91)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(55, 13)
        Me.Label38.TabIndex = 48
        Me.Label38.Text = "Frequenta"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.dbg_pesquisa)
        Me.TabPage3.Controls.Add(Me.Button1)
        Me.TabPage3.Controls.Add(Me.txt_observacao_contato)
        Me.TabPage3.Controls.Add(Me.Label43)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1142, 609)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Contatos feitos"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'dbg_pesquisa
        '
        Me.dbg_pesquisa.BackgroundColor = System.Drawing.Color.White
        Me.dbg_pesquisa.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        Me.dbg_pesquisa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_pesquisa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataContato, Me.HistoricoContato})
        Me.dbg_pesquisa.Location = New System.Drawing.Point(16, 47)
        Me.dbg_pesquisa.Name = "dbg_pesquisa"
        Me.dbg_pesquisa.RowHeadersVisible = False
        Me.dbg_pesquisa.Size = New System.Drawing.Size(1117, 548)
        Me.dbg_pesquisa.TabIndex = 3
        '
        'DataContato
        '
        Me.DataContato.HeaderText = "Data"
        Me.DataContato.Name = "DataContato"
        '
        'HistoricoContato
        '
        Me.HistoricoContato.HeaderText = "Assunto"
        Me.HistoricoContato.Name = "HistoricoContato"
        Me.HistoricoContato.Width = 1010
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SlateGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1058, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Lançar"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'txt_observacao_contato
        '
        Me.txt_observacao_contato.Location = New System.Drawing.Point(85, 18)
        Me.txt_observacao_contato.Name = "txt_observacao_contato"
        Me.txt_observacao_contato.Size = New System.Drawing.Size(967, 20)
        Me.txt_observacao_contato.TabIndex = 1
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(13, 21)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(65, 13)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "Observação"
        '
        'frm_cad_arquiteto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1429, 650)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.bt_excluir)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.bt_relatorio)
        Me.Controls.Add(Me.bt_limpar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_cad_arquiteto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Cadastro de Arquiteto / Indicadores"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.dbg_pesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_codigo As System.Windows.Forms.TextBox
    Friend WithEvents txt_nome As System.Windows.Forms.TextBox
    Friend WithEvents txt_endereco As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents dt_data As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_bairro As System.Windows.Forms.TextBox
    Friend WithEvents txt_cidade As System.Windows.Forms.TextBox
    Friend WithEvents txt_cep As System.Windows.Forms.TextBox
    Friend WithEvents txt_uf As System.Windows.Forms.TextBox
    Friend WithEvents txt_complemento As System.Windows.Forms.TextBox
    Friend WithEvents txt_telefone As System.Windows.Forms.TextBox
    Friend WithEvents txt_celular As System.Windows.Forms.TextBox
    Friend WithEvents txt_email As System.Windows.Forms.TextBox
    Friend WithEvents txt_comissao As System.Windows.Forms.TextBox
    Friend WithEvents bt_limpar As System.Windows.Forms.Button
    Friend WithEvents bt_salvar As System.Windows.Forms.Button
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_pesquisar As System.Windows.Forms.Button
    Friend WithEvents bt_excluir As System.Windows.Forms.Button
    Friend WithEvents txt_cargo_na_empresa_arquiteto As System.Windows.Forms.TextBox
    Friend WithEvents txt_e_mail_empresa_arquiteto As System.Windows.Forms.TextBox
    Friend WithEvents txt_telefone_empresa_arquiteto As System.Windows.Forms.TextBox
    Friend WithEvents txt_uf_empresa_arquiteto As System.Windows.Forms.TextBox
    Friend WithEvents txt_cidade_empresa_arquiteto As System.Windows.Forms.TextBox
    Friend WithEvents txt_bairro_empresa_arquiteto As System.Windows.Forms.TextBox
    Friend WithEvents txt_endereco_empresa_arquiteto As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txt_empresa_arquiteto As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents bt_relatorio As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txt_cpf_arquiteto As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txt_observacao_arquiteto As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_facebook As System.Windows.Forms.TextBox
    Friend WithEvents txt_instagram As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt_conjuge As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents cmb_tipo_profissional As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txt_site As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txt_contato As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents cmb_tipo_comissao As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents cmb_classe As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txt_relevante_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txt_relevante_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txt_o_que_faz As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txt_frequenta As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txt_parceiros As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txt_observacao_contato As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents dbg_pesquisa As System.Windows.Forms.DataGridView
    Friend WithEvents DataContato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HistoricoContato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmb_status_arquiteto As System.Windows.Forms.ComboBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents cmb_tipo_parceria As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmb_tipo_trabalho As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_descricao_tipo_parceria As System.Windows.Forms.TextBox
End Class
