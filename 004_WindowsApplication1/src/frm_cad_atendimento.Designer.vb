<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_atendimento
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cad_atendimento))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_id_atendimento = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.dt_data_emissao = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt_id_usuario = New System.Windows.Forms.TextBox
        Me.cmb_usuario = New System.Windows.Forms.ComboBox
        Me.txt_id_cliente = New System.Windows.Forms.TextBox
        Me.txt_endereco = New System.Windows.Forms.TextBox
        Me.txt_telefone_01 = New System.Windows.Forms.TextBox
        Me.txt_telefone_02 = New System.Windows.Forms.TextBox
        Me.cmb_nome_cliente = New System.Windows.Forms.ComboBox
        Me.txt_descricao = New System.Windows.Forms.GroupBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txt_descricao_ambiente = New System.Windows.Forms.TextBox
        Me.txt_carro = New System.Windows.Forms.GroupBox
        Me.dt_hora_retorno = New System.Windows.Forms.DateTimePicker
        Me.Label23 = New System.Windows.Forms.Label
        Me.dt_hora_saida = New System.Windows.Forms.DateTimePicker
        Me.Label22 = New System.Windows.Forms.Label
        Me.cmb_carro = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txt_km_inicial = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt_km_final = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.bt_espera = New System.Windows.Forms.Button
        Me.bt_salvar = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.bt_perdido = New System.Windows.Forms.Button
        Me.bt_pesquisar = New System.Windows.Forms.Button
        Me.bt_imprimir = New System.Windows.Forms.Button
        Me.bt_limpar = New System.Windows.Forms.Button
        Me.bt_acompanhamento = New System.Windows.Forms.Button
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txt_email = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmb_como_conheceu = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmb_motivacao = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.cmb_perfil = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.dt_previsao_fechamento = New System.Windows.Forms.DateTimePicker
        Me.Label25 = New System.Windows.Forms.Label
        Me.dt_data_apresentacao = New System.Windows.Forms.DateTimePicker
        Me.Label16 = New System.Windows.Forms.Label
        Me.dt_data_medicao = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.cmb_perspectiva = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.cmb_condicao_pagamento = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txt_concorrentes = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txt_urgencia = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txt_motivo_fechamento = New System.Windows.Forms.TextBox
        Me.opt_cozinha = New System.Windows.Forms.RadioButton
        Me.opt_dormitorio = New System.Windows.Forms.RadioButton
        Me.opt_home = New System.Windows.Forms.RadioButton
        Me.opt_banheiro = New System.Windows.Forms.RadioButton
        Me.Label24 = New System.Windows.Forms.Label
        Me.txt_celular_01 = New System.Windows.Forms.TextBox
        Me.txt_celular_02 = New System.Windows.Forms.TextBox
        Me.cmb_operadora_01 = New System.Windows.Forms.ComboBox
        Me.cmb_operadora_02 = New System.Windows.Forms.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.bt_atualizar_condominio = New System.Windows.Forms.Button
        Me.bt_atualizar_arquiteto = New System.Windows.Forms.Button
        Me.cmb_arquiteto = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Cachedrpt_venda_por_vendedor1 = New WindowsApplication1.Cachedrpt_venda_por_vendedor
        Me.txt_arquiteto = New System.Windows.Forms.TextBox
        Me.Cachedrpt_venda_por_vendedor2 = New WindowsApplication1.Cachedrpt_venda_por_vendedor
        Me.txt_id_condominio = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.cmb_condominio = New System.Windows.Forms.ComboBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.txt_ponto_referencia = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txt_bairro = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txt_contato = New System.Windows.Forms.TextBox
        Me.txt_fone_contato = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.cmb_tipo_projeto = New System.Windows.Forms.ComboBox
        Me.txt_numero_cliente = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.txt_complemento_cliente = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.txt_cidade_cliente = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.cmb_interesse = New System.Windows.Forms.ComboBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.txt_id_captador = New System.Windows.Forms.TextBox
        Me.cmb_captador = New System.Windows.Forms.ComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txt_hora = New System.Windows.Forms.DateTimePicker
        Me.Label48 = New System.Windows.Forms.Label
        Me.txt_digitou = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.bt_icl = New System.Windows.Forms.Button
        Me.Label44 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.bt_pular_vez = New System.Windows.Forms.Button
        Me.txt_senha = New System.Windows.Forms.TextBox
        Me.lbl_nome_usuario = New System.Windows.Forms.Label
        Me.lbl_id_usuario = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.bt_promob = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.txt_cpf_cliente = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.cmb_trouxe_planta = New System.Windows.Forms.ComboBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.txt_descricao.SuspendLayout()
        Me.txt_carro.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(7, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Id"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Cliente"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(17, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Endereço"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(17, 127)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Telefone Res/Cial"
        '
        'txt_id_atendimento
        '
        Me.txt_id_atendimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_atendimento.Location = New System.Drawing.Point(57, 3)
        Me.txt_id_atendimento.MaxLength = 9
        Me.txt_id_atendimento.Name = "txt_id_atendimento"
        Me.txt_id_atendimento.Size = New System.Drawing.Size(133, 26)
        Me.txt_id_atendimento.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Data"
        '
        'dt_data_emissao
        '
        Me.dt_data_emissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_emissao.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt_data_emissao.Location = New System.Drawing.Point(57, 33)
        Me.dt_data_emissao.Name = "dt_data_emissao"
        Me.dt_data_emissao.Size = New System.Drawing.Size(132, 20)
        Me.dt_data_emissao.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(17, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Vendedor"
        '
        'txt_id_usuario
        '
        Me.txt_id_usuario.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_usuario.Enabled = False
        Me.txt_id_usuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_usuario.Location = New System.Drawing.Point(134, 9)
        Me.txt_id_usuario.MaxLength = 15
        Me.txt_id_usuario.Name = "txt_id_usuario"
        Me.txt_id_usuario.Size = New System.Drawing.Size(87, 20)
        Me.txt_id_usuario.TabIndex = 0
        '
        'cmb_usuario
        '
        Me.cmb_usuario.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_usuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_usuario.FormattingEnabled = True
        Me.cmb_usuario.Location = New System.Drawing.Point(244, 9)
        Me.cmb_usuario.Name = "cmb_usuario"
        Me.cmb_usuario.Size = New System.Drawing.Size(198, 21)
        Me.cmb_usuario.TabIndex = 1
        '
        'txt_id_cliente
        '
        Me.txt_id_cliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_cliente.Enabled = False
        Me.txt_id_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_cliente.Location = New System.Drawing.Point(135, 34)
        Me.txt_id_cliente.MaxLength = 6
        Me.txt_id_cliente.Name = "txt_id_cliente"
        Me.txt_id_cliente.Size = New System.Drawing.Size(103, 20)
        Me.txt_id_cliente.TabIndex = 4
        '
        'txt_endereco
        '
        Me.txt_endereco.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_endereco.Location = New System.Drawing.Point(135, 56)
        Me.txt_endereco.MaxLength = 100
        Me.txt_endereco.Name = "txt_endereco"
        Me.txt_endereco.Size = New System.Drawing.Size(292, 20)
        Me.txt_endereco.TabIndex = 6
        '
        'txt_telefone_01
        '
        Me.txt_telefone_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_telefone_01.Location = New System.Drawing.Point(134, 128)
        Me.txt_telefone_01.MaxLength = 15
        Me.txt_telefone_01.Name = "txt_telefone_01"
        Me.txt_telefone_01.Size = New System.Drawing.Size(103, 20)
        Me.txt_telefone_01.TabIndex = 16
        '
        'txt_telefone_02
        '
        Me.txt_telefone_02.Location = New System.Drawing.Point(254, 127)
        Me.txt_telefone_02.MaxLength = 15
        Me.txt_telefone_02.Name = "txt_telefone_02"
        Me.txt_telefone_02.Size = New System.Drawing.Size(93, 20)
        Me.txt_telefone_02.TabIndex = 17
        '
        'cmb_nome_cliente
        '
        Me.cmb_nome_cliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_nome_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_nome_cliente.FormattingEnabled = True
        Me.cmb_nome_cliente.Location = New System.Drawing.Point(244, 34)
        Me.cmb_nome_cliente.Name = "cmb_nome_cliente"
        Me.cmb_nome_cliente.Size = New System.Drawing.Size(538, 21)
        Me.cmb_nome_cliente.TabIndex = 5
        '
        'txt_descricao
        '
        Me.txt_descricao.Controls.Add(Me.Label31)
        Me.txt_descricao.Controls.Add(Me.txt_descricao_ambiente)
        Me.txt_descricao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_descricao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txt_descricao.Location = New System.Drawing.Point(17, 259)
        Me.txt_descricao.Name = "txt_descricao"
        Me.txt_descricao.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_descricao.Size = New System.Drawing.Size(768, 43)
        Me.txt_descricao.TabIndex = 30
        Me.txt_descricao.TabStop = False
        Me.txt_descricao.Text = "Descrição dos ambientes"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(748, 20)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(14, 17)
        Me.Label31.TabIndex = 55
        Me.Label31.Text = "*"
        '
        'txt_descricao_ambiente
        '
        Me.txt_descricao_ambiente.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_descricao_ambiente.Location = New System.Drawing.Point(5, 14)
        Me.txt_descricao_ambiente.Multiline = True
        Me.txt_descricao_ambiente.Name = "txt_descricao_ambiente"
        Me.txt_descricao_ambiente.Size = New System.Drawing.Size(742, 23)
        Me.txt_descricao_ambiente.TabIndex = 31
        '
        'txt_carro
        '
        Me.txt_carro.Controls.Add(Me.dt_hora_retorno)
        Me.txt_carro.Controls.Add(Me.Label23)
        Me.txt_carro.Controls.Add(Me.dt_hora_saida)
        Me.txt_carro.Controls.Add(Me.Label22)
        Me.txt_carro.Controls.Add(Me.cmb_carro)
        Me.txt_carro.Controls.Add(Me.Label10)
        Me.txt_carro.Controls.Add(Me.txt_km_inicial)
        Me.txt_carro.Controls.Add(Me.Label9)
        Me.txt_carro.Controls.Add(Me.txt_km_final)
        Me.txt_carro.Controls.Add(Me.Label8)
        Me.txt_carro.Location = New System.Drawing.Point(992, 374)
        Me.txt_carro.Name = "txt_carro"
        Me.txt_carro.Size = New System.Drawing.Size(775, 46)
        Me.txt_carro.TabIndex = 39
        Me.txt_carro.TabStop = False
        Me.txt_carro.Text = "Carro"
        Me.txt_carro.Visible = False
        '
        'dt_hora_retorno
        '
        Me.dt_hora_retorno.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dt_hora_retorno.Location = New System.Drawing.Point(490, 13)
        Me.dt_hora_retorno.Name = "dt_hora_retorno"
        Me.dt_hora_retorno.Size = New System.Drawing.Size(74, 20)
        Me.dt_hora_retorno.TabIndex = 43
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(434, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(84, 13)
        Me.Label23.TabIndex = 26
        Me.Label23.Text = "Previsão retorno"
        '
        'dt_hora_saida
        '
        Me.dt_hora_saida.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dt_hora_saida.Location = New System.Drawing.Point(347, 13)
        Me.dt_hora_saida.Name = "dt_hora_saida"
        Me.dt_hora_saida.Size = New System.Drawing.Size(80, 20)
        Me.dt_hora_saida.TabIndex = 42
        Me.dt_hora_saida.Value = New Date(2011, 8, 12, 17, 20, 0, 0)
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(282, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(58, 13)
        Me.Label22.TabIndex = 24
        Me.Label22.Text = "Hora saida"
        '
        'cmb_carro
        '
        Me.cmb_carro.FormattingEnabled = True
        Me.cmb_carro.Location = New System.Drawing.Point(608, 13)
        Me.cmb_carro.MaxLength = 8
        Me.cmb_carro.Name = "cmb_carro"
        Me.cmb_carro.Size = New System.Drawing.Size(115, 21)
        Me.cmb_carro.TabIndex = 44
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(570, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 13)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "Carro"
        '
        'txt_km_inicial
        '
        Me.txt_km_inicial.Location = New System.Drawing.Point(205, 16)
        Me.txt_km_inicial.MaxLength = 6
        Me.txt_km_inicial.Name = "txt_km_inicial"
        Me.txt_km_inicial.Size = New System.Drawing.Size(64, 20)
        Me.txt_km_inicial.TabIndex = 41
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(151, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "KM Final"
        '
        'txt_km_final
        '
        Me.txt_km_final.Location = New System.Drawing.Point(81, 16)
        Me.txt_km_final.MaxLength = 6
        Me.txt_km_final.Name = "txt_km_final"
        Me.txt_km_final.Size = New System.Drawing.Size(64, 20)
        Me.txt_km_final.TabIndex = 40
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 13)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "KM Inicial"
        '
        'bt_espera
        '
        Me.bt_espera.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_espera.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_espera.Image = My.Resources.Resources.espera
        Me.bt_espera.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_espera.Location = New System.Drawing.Point(606, 3)
        Me.bt_espera.Name = "bt_espera"
        Me.bt_espera.Size = New System.Drawing.Size(118, 44)
        Me.bt_espera.TabIndex = 51
        Me.bt_espera.Text = "Em espera [F8]"
        Me.bt_espera.UseVisualStyleBackColor = True
        '
        'bt_salvar
        '
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_salvar.Image = My.Resources.Resources.adicionar
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(6, 3)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(118, 44)
        Me.bt_salvar.TabIndex = 46
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_salvar.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Image = My.Resources.Resources.sair
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(846, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(118, 44)
        Me.Button1.TabIndex = 53
        Me.Button1.Text = "Sair [Esc]"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'bt_perdido
        '
        Me.bt_perdido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_perdido.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_perdido.Image = My.Resources.Resources.vendaperdida
        Me.bt_perdido.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_perdido.Location = New System.Drawing.Point(486, 3)
        Me.bt_perdido.Name = "bt_perdido"
        Me.bt_perdido.Size = New System.Drawing.Size(118, 44)
        Me.bt_perdido.TabIndex = 50
        Me.bt_perdido.Text = "Perdido [F7]"
        Me.bt_perdido.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_perdido.UseVisualStyleBackColor = True
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_pesquisar.Image = My.Resources.Resources.pesquisar
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(126, 3)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(118, 44)
        Me.bt_pesquisar.TabIndex = 47
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_pesquisar.UseVisualStyleBackColor = True
        '
        'bt_imprimir
        '
        Me.bt_imprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_imprimir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_imprimir.Image = My.Resources.Resources.imprimir1
        Me.bt_imprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_imprimir.Location = New System.Drawing.Point(366, 3)
        Me.bt_imprimir.Name = "bt_imprimir"
        Me.bt_imprimir.Size = New System.Drawing.Size(118, 44)
        Me.bt_imprimir.TabIndex = 49
        Me.bt_imprimir.Text = "Imprimir [F6]"
        Me.bt_imprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_imprimir.UseVisualStyleBackColor = True
        '
        'bt_limpar
        '
        Me.bt_limpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_limpar.Image = My.Resources.Resources.limpar
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(246, 3)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(118, 44)
        Me.bt_limpar.TabIndex = 48
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_limpar.UseVisualStyleBackColor = True
        '
        'bt_acompanhamento
        '
        Me.bt_acompanhamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_acompanhamento.ForeColor = System.Drawing.Color.MediumBlue
        Me.bt_acompanhamento.Image = My.Resources.Resources.acompanhar
        Me.bt_acompanhamento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_acompanhamento.Location = New System.Drawing.Point(726, 3)
        Me.bt_acompanhamento.Name = "bt_acompanhamento"
        Me.bt_acompanhamento.Size = New System.Drawing.Size(118, 44)
        Me.bt_acompanhamento.TabIndex = 52
        Me.bt_acompanhamento.Text = "Acompanhamento [F9]"
        Me.bt_acompanhamento.UseVisualStyleBackColor = True
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.Red
        Me.Label80.Location = New System.Drawing.Point(8, 50)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(260, 13)
        Me.Label80.TabIndex = 81
        Me.Label80.Text = "Campos com * em vermelho são obrigatórios."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(368, 102)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 13)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "E-mail"
        '
        'txt_email
        '
        Me.txt_email.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_email.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_email.Location = New System.Drawing.Point(411, 102)
        Me.txt_email.MaxLength = 50
        Me.txt_email.Name = "txt_email"
        Me.txt_email.Size = New System.Drawing.Size(373, 20)
        Me.txt_email.TabIndex = 15
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(17, 232)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(130, 13)
        Me.Label13.TabIndex = 38
        Me.Label13.Text = "Como chegou  a loja?"
        '
        'cmb_como_conheceu
        '
        Me.cmb_como_conheceu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_como_conheceu.ForeColor = System.Drawing.Color.Black
        Me.cmb_como_conheceu.FormattingEnabled = True
        Me.cmb_como_conheceu.Items.AddRange(New Object() {"", "Já é cliente", "Indicação de outro cliente", "Passou em frente da loja", "Captação do vendedor", "Outdoor", "Site da fábrica", "Site da loja", "Indicação de arquiteto", "Indicação de corretor", "Revista / Jornal", "Panfletagem", "Lista / Ap. Decorado", "Mala direta loja", "Feiras e eventos", "Propaganda Carro ", "Mail Marketing", "Redes Sociais", "Televisão", "Rádio", "Localização"})
        Me.cmb_como_conheceu.Location = New System.Drawing.Point(137, 232)
        Me.cmb_como_conheceu.Name = "cmb_como_conheceu"
        Me.cmb_como_conheceu.Size = New System.Drawing.Size(259, 21)
        Me.cmb_como_conheceu.TabIndex = 28
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmb_motivacao)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.cmb_perfil)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(9, 349)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(775, 46)
        Me.GroupBox1.TabIndex = 37
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dados do cliente"
        '
        'cmb_motivacao
        '
        Me.cmb_motivacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_motivacao.ForeColor = System.Drawing.Color.Black
        Me.cmb_motivacao.FormattingEnabled = True
        Me.cmb_motivacao.Items.AddRange(New Object() {"", "Lucro", "Medo perda", "Evitar Dor", "Prazer", "Status"})
        Me.cmb_motivacao.Location = New System.Drawing.Point(451, 13)
        Me.cmb_motivacao.Name = "cmb_motivacao"
        Me.cmb_motivacao.Size = New System.Drawing.Size(183, 21)
        Me.cmb_motivacao.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.cmb_motivacao, resources.GetString("cmb_motivacao.ToolTip"))
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(379, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(66, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Motivação"
        '
        'cmb_perfil
        '
        Me.cmb_perfil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_perfil.ForeColor = System.Drawing.Color.Black
        Me.cmb_perfil.FormattingEnabled = True
        Me.cmb_perfil.Items.AddRange(New Object() {"", "Visual", "Auditivo", "Cinestésico", "", "------------", "", "Decidido", "Indeciso", "Apressado", "Desatento", "Estrela", "Negociador"})
        Me.cmb_perfil.Location = New System.Drawing.Point(171, 16)
        Me.cmb_perfil.Name = "cmb_perfil"
        Me.cmb_perfil.Size = New System.Drawing.Size(183, 21)
        Me.cmb_perfil.TabIndex = 38
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(112, 13)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(36, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Perfil"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dt_previsao_fechamento)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.dt_data_apresentacao)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.dt_data_medicao)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(8, 298)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(600, 50)
        Me.GroupBox2.TabIndex = 32
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Datas para medição, apresentação e fechamento do projeto"
        '
        'dt_previsao_fechamento
        '
        Me.dt_previsao_fechamento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_previsao_fechamento.Location = New System.Drawing.Point(491, 19)
        Me.dt_previsao_fechamento.Name = "dt_previsao_fechamento"
        Me.dt_previsao_fechamento.Size = New System.Drawing.Size(93, 20)
        Me.dt_previsao_fechamento.TabIndex = 35
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(367, 20)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(121, 13)
        Me.Label25.TabIndex = 21
        Me.Label25.Text = "Prev de fechamento"
        '
        'dt_data_apresentacao
        '
        Me.dt_data_apresentacao.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt_data_apresentacao.Location = New System.Drawing.Point(263, 20)
        Me.dt_data_apresentacao.Name = "dt_data_apresentacao"
        Me.dt_data_apresentacao.Size = New System.Drawing.Size(98, 20)
        Me.dt_data_apresentacao.TabIndex = 34
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(172, 20)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(85, 13)
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "Apresentação"
        '
        'dt_data_medicao
        '
        Me.dt_data_medicao.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt_data_medicao.Location = New System.Drawing.Point(60, 19)
        Me.dt_data_medicao.Name = "dt_data_medicao"
        Me.dt_data_medicao.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_medicao.TabIndex = 33
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 13)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Medição"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(14, 402)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(154, 13)
        Me.Label17.TabIndex = 42
        Me.Label17.Text = "Perspectiva de invest R$."
        '
        'cmb_perspectiva
        '
        Me.cmb_perspectiva.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_perspectiva.Location = New System.Drawing.Point(183, 400)
        Me.cmb_perspectiva.Name = "cmb_perspectiva"
        Me.cmb_perspectiva.Size = New System.Drawing.Size(101, 20)
        Me.cmb_perspectiva.TabIndex = 40
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(310, 402)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(148, 13)
        Me.Label18.TabIndex = 44
        Me.Label18.Text = "Condição de pagamento:"
        '
        'cmb_condicao_pagamento
        '
        Me.cmb_condicao_pagamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cmb_condicao_pagamento.FormattingEnabled = True
        Me.cmb_condicao_pagamento.Location = New System.Drawing.Point(460, 400)
        Me.cmb_condicao_pagamento.Name = "cmb_condicao_pagamento"
        Me.cmb_condicao_pagamento.Size = New System.Drawing.Size(183, 21)
        Me.cmb_condicao_pagamento.TabIndex = 41
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(14, 426)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(82, 13)
        Me.Label19.TabIndex = 46
        Me.Label19.Text = "Concorrentes"
        '
        'txt_concorrentes
        '
        Me.txt_concorrentes.Location = New System.Drawing.Point(183, 426)
        Me.txt_concorrentes.MaxLength = 100
        Me.txt_concorrentes.Name = "txt_concorrentes"
        Me.txt_concorrentes.Size = New System.Drawing.Size(164, 20)
        Me.txt_concorrentes.TabIndex = 42
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(588, 429)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(121, 13)
        Me.Label20.TabIndex = 48
        Me.Label20.Text = "Urgência de compra"
        Me.Label20.Visible = False
        '
        'txt_urgencia
        '
        Me.txt_urgencia.Location = New System.Drawing.Point(714, 429)
        Me.txt_urgencia.MaxLength = 100
        Me.txt_urgencia.Name = "txt_urgencia"
        Me.txt_urgencia.Size = New System.Drawing.Size(74, 20)
        Me.txt_urgencia.TabIndex = 48
        Me.txt_urgencia.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Red
        Me.Label21.Location = New System.Drawing.Point(14, 455)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(158, 13)
        Me.Label21.TabIndex = 50
        Me.Label21.Text = "Motivo de não fechamento"
        '
        'txt_motivo_fechamento
        '
        Me.txt_motivo_fechamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_motivo_fechamento.ForeColor = System.Drawing.Color.Red
        Me.txt_motivo_fechamento.Location = New System.Drawing.Point(182, 455)
        Me.txt_motivo_fechamento.MaxLength = 100
        Me.txt_motivo_fechamento.Name = "txt_motivo_fechamento"
        Me.txt_motivo_fechamento.Size = New System.Drawing.Size(606, 20)
        Me.txt_motivo_fechamento.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.txt_motivo_fechamento, "Exemplo: demorou para retorno, valor alto, nao gostou, projeto não agradou.")
        '
        'opt_cozinha
        '
        Me.opt_cozinha.AutoSize = True
        Me.opt_cozinha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_cozinha.Location = New System.Drawing.Point(25, 85)
        Me.opt_cozinha.Name = "opt_cozinha"
        Me.opt_cozinha.Size = New System.Drawing.Size(70, 17)
        Me.opt_cozinha.TabIndex = 39
        Me.opt_cozinha.TabStop = True
        Me.opt_cozinha.Text = "Cozinha"
        Me.opt_cozinha.UseVisualStyleBackColor = True
        '
        'opt_dormitorio
        '
        Me.opt_dormitorio.AutoSize = True
        Me.opt_dormitorio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_dormitorio.Location = New System.Drawing.Point(25, 62)
        Me.opt_dormitorio.Name = "opt_dormitorio"
        Me.opt_dormitorio.Size = New System.Drawing.Size(82, 17)
        Me.opt_dormitorio.TabIndex = 38
        Me.opt_dormitorio.TabStop = True
        Me.opt_dormitorio.Text = "Dormitório"
        Me.opt_dormitorio.UseVisualStyleBackColor = True
        '
        'opt_home
        '
        Me.opt_home.AutoSize = True
        Me.opt_home.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_home.Location = New System.Drawing.Point(25, 39)
        Me.opt_home.Name = "opt_home"
        Me.opt_home.Size = New System.Drawing.Size(57, 17)
        Me.opt_home.TabIndex = 37
        Me.opt_home.TabStop = True
        Me.opt_home.Text = "Home"
        Me.opt_home.UseVisualStyleBackColor = True
        '
        'opt_banheiro
        '
        Me.opt_banheiro.AutoSize = True
        Me.opt_banheiro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_banheiro.Location = New System.Drawing.Point(25, 19)
        Me.opt_banheiro.Name = "opt_banheiro"
        Me.opt_banheiro.Size = New System.Drawing.Size(144, 17)
        Me.opt_banheiro.TabIndex = 36
        Me.opt_banheiro.TabStop = True
        Me.opt_banheiro.Text = "Banheiro/Lavanderia"
        Me.opt_banheiro.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(347, 127)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(67, 13)
        Me.Label24.TabIndex = 51
        Me.Label24.Text = "Celular(es)"
        '
        'txt_celular_01
        '
        Me.txt_celular_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_celular_01.Location = New System.Drawing.Point(411, 127)
        Me.txt_celular_01.Name = "txt_celular_01"
        Me.txt_celular_01.Size = New System.Drawing.Size(103, 20)
        Me.txt_celular_01.TabIndex = 18
        '
        'txt_celular_02
        '
        Me.txt_celular_02.Location = New System.Drawing.Point(614, 127)
        Me.txt_celular_02.Name = "txt_celular_02"
        Me.txt_celular_02.Size = New System.Drawing.Size(103, 20)
        Me.txt_celular_02.TabIndex = 20
        '
        'cmb_operadora_01
        '
        Me.cmb_operadora_01.FormattingEnabled = True
        Me.cmb_operadora_01.Items.AddRange(New Object() {"", "Vivo", "TIM", "Claro", "Oi", "Nextel"})
        Me.cmb_operadora_01.Location = New System.Drawing.Point(541, 126)
        Me.cmb_operadora_01.Name = "cmb_operadora_01"
        Me.cmb_operadora_01.Size = New System.Drawing.Size(67, 21)
        Me.cmb_operadora_01.TabIndex = 19
        '
        'cmb_operadora_02
        '
        Me.cmb_operadora_02.FormattingEnabled = True
        Me.cmb_operadora_02.Items.AddRange(New Object() {"", "Vivo", "TIM", "Claro", "Oi", "Nextel"})
        Me.cmb_operadora_02.Location = New System.Drawing.Point(718, 127)
        Me.cmb_operadora_02.Name = "cmb_operadora_02"
        Me.cmb_operadora_02.Size = New System.Drawing.Size(67, 21)
        Me.cmb_operadora_02.TabIndex = 21
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(227, 9)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(12, 13)
        Me.Label26.TabIndex = 52
        Me.Label26.Text = "*"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(788, 32)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(14, 17)
        Me.Label27.TabIndex = 53
        Me.Label27.Text = "*"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(496, 57)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(14, 17)
        Me.Label28.TabIndex = 54
        Me.Label28.Text = "*"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(238, 130)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(14, 17)
        Me.Label29.TabIndex = 55
        Me.Label29.Text = "*"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(402, 232)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(14, 17)
        Me.Label30.TabIndex = 56
        Me.Label30.Text = "*"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(290, 399)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(14, 17)
        Me.Label32.TabIndex = 57
        Me.Label32.Text = "*"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(786, 100)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(14, 17)
        Me.Label33.TabIndex = 58
        Me.Label33.Text = "*"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(529, 126)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(14, 17)
        Me.Label34.TabIndex = 59
        Me.Label34.Text = "*"
        '
        'bt_atualizar_condominio
        '
        Me.bt_atualizar_condominio.Image = My.Resources.Resources.atualizar
        Me.bt_atualizar_condominio.Location = New System.Drawing.Point(753, 205)
        Me.bt_atualizar_condominio.Name = "bt_atualizar_condominio"
        Me.bt_atualizar_condominio.Size = New System.Drawing.Size(32, 25)
        Me.bt_atualizar_condominio.TabIndex = 94
        Me.ToolTip1.SetToolTip(Me.bt_atualizar_condominio, "Atualiza condominios cadastrados")
        Me.bt_atualizar_condominio.UseVisualStyleBackColor = True
        '
        'bt_atualizar_arquiteto
        '
        Me.bt_atualizar_arquiteto.Image = My.Resources.Resources.atualizar
        Me.bt_atualizar_arquiteto.Location = New System.Drawing.Point(753, 178)
        Me.bt_atualizar_arquiteto.Name = "bt_atualizar_arquiteto"
        Me.bt_atualizar_arquiteto.Size = New System.Drawing.Size(32, 25)
        Me.bt_atualizar_arquiteto.TabIndex = 93
        Me.ToolTip1.SetToolTip(Me.bt_atualizar_arquiteto, "Atualiza arquitetos cadastrados")
        Me.bt_atualizar_arquiteto.UseVisualStyleBackColor = True
        '
        'cmb_arquiteto
        '
        Me.cmb_arquiteto.FormattingEnabled = True
        Me.cmb_arquiteto.Location = New System.Drawing.Point(254, 178)
        Me.cmb_arquiteto.Name = "cmb_arquiteto"
        Me.cmb_arquiteto.Size = New System.Drawing.Size(495, 21)
        Me.cmb_arquiteto.TabIndex = 25
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(17, 179)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 13)
        Me.Label12.TabIndex = 86
        Me.Label12.Text = "Arquiteto"
        '
        'txt_arquiteto
        '
        Me.txt_arquiteto.Enabled = False
        Me.txt_arquiteto.Location = New System.Drawing.Point(136, 179)
        Me.txt_arquiteto.MaxLength = 6
        Me.txt_arquiteto.Name = "txt_arquiteto"
        Me.txt_arquiteto.Size = New System.Drawing.Size(103, 20)
        Me.txt_arquiteto.TabIndex = 24
        '
        'txt_id_condominio
        '
        Me.txt_id_condominio.Enabled = False
        Me.txt_id_condominio.Location = New System.Drawing.Point(135, 206)
        Me.txt_id_condominio.MaxLength = 6
        Me.txt_id_condominio.Name = "txt_id_condominio"
        Me.txt_id_condominio.Size = New System.Drawing.Size(103, 20)
        Me.txt_id_condominio.TabIndex = 26
        Me.txt_id_condominio.Text = "20"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(17, 206)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(74, 13)
        Me.Label35.TabIndex = 91
        Me.Label35.Text = "Condomínio"
        '
        'cmb_condominio
        '
        Me.cmb_condominio.FormattingEnabled = True
        Me.cmb_condominio.Location = New System.Drawing.Point(254, 205)
        Me.cmb_condominio.Name = "cmb_condominio"
        Me.cmb_condominio.Size = New System.Drawing.Size(495, 21)
        Me.cmb_condominio.TabIndex = 27
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(327, 79)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(119, 13)
        Me.Label36.TabIndex = 92
        Me.Label36.Text = "Ponto de referência"
        '
        'txt_ponto_referencia
        '
        Me.txt_ponto_referencia.Location = New System.Drawing.Point(452, 79)
        Me.txt_ponto_referencia.MaxLength = 50
        Me.txt_ponto_referencia.Name = "txt_ponto_referencia"
        Me.txt_ponto_referencia.Size = New System.Drawing.Size(332, 20)
        Me.txt_ponto_referencia.TabIndex = 13
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(513, 56)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(40, 13)
        Me.Label37.TabIndex = 95
        Me.Label37.Text = "Bairro"
        '
        'txt_bairro
        '
        Me.txt_bairro.Location = New System.Drawing.Point(552, 56)
        Me.txt_bairro.MaxLength = 30
        Me.txt_bairro.Name = "txt_bairro"
        Me.txt_bairro.Size = New System.Drawing.Size(231, 20)
        Me.txt_bairro.TabIndex = 8
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(17, 152)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(51, 13)
        Me.Label38.TabIndex = 96
        Me.Label38.Text = "Contato"
        '
        'txt_contato
        '
        Me.txt_contato.Location = New System.Drawing.Point(136, 153)
        Me.txt_contato.MaxLength = 50
        Me.txt_contato.Name = "txt_contato"
        Me.txt_contato.Size = New System.Drawing.Size(501, 20)
        Me.txt_contato.TabIndex = 22
        '
        'txt_fone_contato
        '
        Me.txt_fone_contato.Location = New System.Drawing.Point(643, 153)
        Me.txt_fone_contato.MaxLength = 15
        Me.txt_fone_contato.Name = "txt_fone_contato"
        Me.txt_fone_contato.Size = New System.Drawing.Size(106, 20)
        Me.txt_fone_contato.TabIndex = 23
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(422, 232)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(93, 13)
        Me.Label39.TabIndex = 97
        Me.Label39.Text = "Tipo de projeto"
        '
        'cmb_tipo_projeto
        '
        Me.cmb_tipo_projeto.FormattingEnabled = True
        Me.cmb_tipo_projeto.Items.AddRange(New Object() {"", "Prático", "Funcional", "Arrojado", "Moderno", "Aconchegante", "Mais elaborado", "Econômico"})
        Me.cmb_tipo_projeto.Location = New System.Drawing.Point(516, 232)
        Me.cmb_tipo_projeto.Name = "cmb_tipo_projeto"
        Me.cmb_tipo_projeto.Size = New System.Drawing.Size(233, 21)
        Me.cmb_tipo_projeto.TabIndex = 29
        '
        'txt_numero_cliente
        '
        Me.txt_numero_cliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_numero_cliente.Location = New System.Drawing.Point(433, 56)
        Me.txt_numero_cliente.MaxLength = 6
        Me.txt_numero_cliente.Name = "txt_numero_cliente"
        Me.txt_numero_cliente.Size = New System.Drawing.Size(57, 20)
        Me.txt_numero_cliente.TabIndex = 7
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(17, 79)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(82, 13)
        Me.Label40.TabIndex = 99
        Me.Label40.Text = "Complemento"
        '
        'txt_complemento_cliente
        '
        Me.txt_complemento_cliente.Location = New System.Drawing.Point(134, 79)
        Me.txt_complemento_cliente.MaxLength = 25
        Me.txt_complemento_cliente.Name = "txt_complemento_cliente"
        Me.txt_complemento_cliente.Size = New System.Drawing.Size(187, 20)
        Me.txt_complemento_cliente.TabIndex = 9
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(17, 102)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(46, 13)
        Me.Label41.TabIndex = 100
        Me.Label41.Text = "Cidade"
        '
        'txt_cidade_cliente
        '
        Me.txt_cidade_cliente.Location = New System.Drawing.Point(135, 102)
        Me.txt_cidade_cliente.MaxLength = 25
        Me.txt_cidade_cliente.Name = "txt_cidade_cliente"
        Me.txt_cidade_cliente.Size = New System.Drawing.Size(227, 20)
        Me.txt_cidade_cliente.TabIndex = 14
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(611, 317)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(59, 13)
        Me.Label42.TabIndex = 101
        Me.Label42.Text = "Interesse"
        '
        'cmb_interesse
        '
        Me.cmb_interesse.FormattingEnabled = True
        Me.cmb_interesse.Items.AddRange(New Object() {"", "Planejados", "Eletros", "Convencionais", "Decoração"})
        Me.cmb_interesse.Location = New System.Drawing.Point(676, 315)
        Me.cmb_interesse.Name = "cmb_interesse"
        Me.cmb_interesse.Size = New System.Drawing.Size(109, 21)
        Me.cmb_interesse.TabIndex = 36
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(448, 9)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(58, 13)
        Me.Label43.TabIndex = 103
        Me.Label43.Text = "Captador"
        '
        'txt_id_captador
        '
        Me.txt_id_captador.Enabled = False
        Me.txt_id_captador.Location = New System.Drawing.Point(512, 8)
        Me.txt_id_captador.Name = "txt_id_captador"
        Me.txt_id_captador.Size = New System.Drawing.Size(87, 20)
        Me.txt_id_captador.TabIndex = 2
        '
        'cmb_captador
        '
        Me.cmb_captador.FormattingEnabled = True
        Me.cmb_captador.Location = New System.Drawing.Point(605, 9)
        Me.cmb_captador.Name = "cmb_captador"
        Me.cmb_captador.Size = New System.Drawing.Size(177, 21)
        Me.cmb_captador.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Goldenrod
        Me.Panel1.Controls.Add(Me.txt_hora)
        Me.Panel1.Controls.Add(Me.Label48)
        Me.Panel1.Controls.Add(Me.txt_digitou)
        Me.Panel1.Controls.Add(Me.Label47)
        Me.Panel1.Controls.Add(Me.dt_data_emissao)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txt_id_atendimento)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(801, 9)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(198, 113)
        Me.Panel1.TabIndex = 106
        '
        'txt_hora
        '
        Me.txt_hora.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txt_hora.Location = New System.Drawing.Point(56, 59)
        Me.txt_hora.Name = "txt_hora"
        Me.txt_hora.Size = New System.Drawing.Size(133, 20)
        Me.txt_hora.TabIndex = 9
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(8, 59)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(32, 13)
        Me.Label48.TabIndex = 8
        Me.Label48.Text = "hora"
        '
        'txt_digitou
        '
        Me.txt_digitou.Location = New System.Drawing.Point(57, 85)
        Me.txt_digitou.MaxLength = 20
        Me.txt_digitou.Name = "txt_digitou"
        Me.txt_digitou.Size = New System.Drawing.Size(133, 20)
        Me.txt_digitou.TabIndex = 7
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(8, 85)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(47, 13)
        Me.Label47.TabIndex = 6
        Me.Label47.Text = "Digitou"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Controls.Add(Me.bt_icl)
        Me.Panel2.Controls.Add(Me.opt_cozinha)
        Me.Panel2.Controls.Add(Me.Label44)
        Me.Panel2.Controls.Add(Me.opt_dormitorio)
        Me.Panel2.Controls.Add(Me.opt_banheiro)
        Me.Panel2.Controls.Add(Me.opt_home)
        Me.Panel2.Location = New System.Drawing.Point(801, 163)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(199, 174)
        Me.Panel2.TabIndex = 107
        '
        'bt_icl
        '
        Me.bt_icl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_icl.Image = My.Resources.Resources.imprimir
        Me.bt_icl.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_icl.Location = New System.Drawing.Point(27, 110)
        Me.bt_icl.Name = "bt_icl"
        Me.bt_icl.Size = New System.Drawing.Size(142, 44)
        Me.bt_icl.TabIndex = 40
        Me.bt_icl.Text = "Imprimir"
        Me.bt_icl.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(5, 5)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(67, 13)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "Check List"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel3.Controls.Add(Me.bt_pular_vez)
        Me.Panel3.Controls.Add(Me.txt_senha)
        Me.Panel3.Controls.Add(Me.lbl_nome_usuario)
        Me.Panel3.Controls.Add(Me.lbl_id_usuario)
        Me.Panel3.Controls.Add(Me.Label49)
        Me.Panel3.Location = New System.Drawing.Point(803, 343)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(196, 132)
        Me.Panel3.TabIndex = 108
        '
        'bt_pular_vez
        '
        Me.bt_pular_vez.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pular_vez.Location = New System.Drawing.Point(9, 93)
        Me.bt_pular_vez.Name = "bt_pular_vez"
        Me.bt_pular_vez.Size = New System.Drawing.Size(180, 23)
        Me.bt_pular_vez.TabIndex = 4
        Me.bt_pular_vez.Text = "Avançar minha vez"
        Me.bt_pular_vez.UseVisualStyleBackColor = True
        '
        'txt_senha
        '
        Me.txt_senha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_senha.Location = New System.Drawing.Point(9, 67)
        Me.txt_senha.Name = "txt_senha"
        Me.txt_senha.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_senha.Size = New System.Drawing.Size(100, 20)
        Me.txt_senha.TabIndex = 3
        '
        'lbl_nome_usuario
        '
        Me.lbl_nome_usuario.AutoSize = True
        Me.lbl_nome_usuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_nome_usuario.Location = New System.Drawing.Point(7, 51)
        Me.lbl_nome_usuario.Name = "lbl_nome_usuario"
        Me.lbl_nome_usuario.Size = New System.Drawing.Size(52, 13)
        Me.lbl_nome_usuario.TabIndex = 2
        Me.lbl_nome_usuario.Text = "Label51"
        '
        'lbl_id_usuario
        '
        Me.lbl_id_usuario.AutoSize = True
        Me.lbl_id_usuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_id_usuario.Location = New System.Drawing.Point(6, 30)
        Me.lbl_id_usuario.Name = "lbl_id_usuario"
        Me.lbl_id_usuario.Size = New System.Drawing.Size(52, 13)
        Me.lbl_id_usuario.TabIndex = 1
        Me.lbl_id_usuario.Text = "Label50"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(3, 6)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(104, 13)
        Me.Label49.TabIndex = 0
        Me.Label49.Text = "Quem irá atender"
        '
        'bt_promob
        '
        Me.bt_promob.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_promob.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_promob.Image = CType(resources.GetObject("bt_promob.Image"), System.Drawing.Image)
        Me.bt_promob.Location = New System.Drawing.Point(862, 476)
        Me.bt_promob.Name = "bt_promob"
        Me.bt_promob.Size = New System.Drawing.Size(130, 71)
        Me.bt_promob.TabIndex = 0
        Me.bt_promob.UseVisualStyleBackColor = True
        Me.bt_promob.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel4.Controls.Add(Me.txt_cpf_cliente)
        Me.Panel4.Controls.Add(Me.Label45)
        Me.Panel4.Location = New System.Drawing.Point(801, 127)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(199, 30)
        Me.Panel4.TabIndex = 109
        '
        'txt_cpf_cliente
        '
        Me.txt_cpf_cliente.Location = New System.Drawing.Point(78, 5)
        Me.txt_cpf_cliente.MaxLength = 14
        Me.txt_cpf_cliente.Name = "txt_cpf_cliente"
        Me.txt_cpf_cliente.Size = New System.Drawing.Size(118, 20)
        Me.txt_cpf_cliente.TabIndex = 1
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(3, 5)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(69, 13)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "Referencia"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(361, 426)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(93, 13)
        Me.Label46.TabIndex = 110
        Me.Label46.Text = "Trouxe Planta?"
        '
        'cmb_trouxe_planta
        '
        Me.cmb_trouxe_planta.FormattingEnabled = True
        Me.cmb_trouxe_planta.Items.AddRange(New Object() {"Sim", "Não"})
        Me.cmb_trouxe_planta.Location = New System.Drawing.Point(461, 426)
        Me.cmb_trouxe_planta.Name = "cmb_trouxe_planta"
        Me.cmb_trouxe_planta.Size = New System.Drawing.Size(121, 21)
        Me.cmb_trouxe_planta.TabIndex = 43
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel5.Controls.Add(Me.Label80)
        Me.Panel5.Controls.Add(Me.bt_espera)
        Me.Panel5.Controls.Add(Me.bt_salvar)
        Me.Panel5.Controls.Add(Me.bt_acompanhamento)
        Me.Panel5.Controls.Add(Me.Button1)
        Me.Panel5.Controls.Add(Me.bt_limpar)
        Me.Panel5.Controls.Add(Me.bt_perdido)
        Me.Panel5.Controls.Add(Me.bt_imprimir)
        Me.Panel5.Controls.Add(Me.bt_pesquisar)
        Me.Panel5.Location = New System.Drawing.Point(12, 500)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(975, 67)
        Me.Panel5.TabIndex = 111
        '
        'frm_cad_atendimento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1003, 572)
        Me.Controls.Add(Me.bt_promob)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.cmb_trouxe_planta)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmb_captador)
        Me.Controls.Add(Me.txt_id_captador)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.cmb_interesse)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.txt_cidade_cliente)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.txt_complemento_cliente)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.txt_numero_cliente)
        Me.Controls.Add(Me.cmb_tipo_projeto)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.txt_fone_contato)
        Me.Controls.Add(Me.txt_contato)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.txt_bairro)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.bt_atualizar_condominio)
        Me.Controls.Add(Me.bt_atualizar_arquiteto)
        Me.Controls.Add(Me.txt_ponto_referencia)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.txt_id_condominio)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.cmb_condominio)
        Me.Controls.Add(Me.txt_arquiteto)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cmb_arquiteto)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.cmb_operadora_02)
        Me.Controls.Add(Me.cmb_operadora_01)
        Me.Controls.Add(Me.txt_celular_02)
        Me.Controls.Add(Me.txt_celular_01)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.txt_motivo_fechamento)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.txt_urgencia)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txt_concorrentes)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.cmb_condicao_pagamento)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.cmb_perspectiva)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmb_como_conheceu)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txt_email)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txt_telefone_02)
        Me.Controls.Add(Me.txt_carro)
        Me.Controls.Add(Me.txt_descricao)
        Me.Controls.Add(Me.cmb_nome_cliente)
        Me.Controls.Add(Me.txt_telefone_01)
        Me.Controls.Add(Me.txt_endereco)
        Me.Controls.Add(Me.txt_id_cliente)
        Me.Controls.Add(Me.cmb_usuario)
        Me.Controls.Add(Me.txt_id_usuario)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(262, 0)
        Me.Name = "frm_cad_atendimento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "   Cadastro de Atendimento"
        Me.txt_descricao.ResumeLayout(False)
        Me.txt_descricao.PerformLayout()
        Me.txt_carro.ResumeLayout(False)
        Me.txt_carro.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
