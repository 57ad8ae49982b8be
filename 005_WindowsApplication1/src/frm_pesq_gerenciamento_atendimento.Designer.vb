<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_gerenciamento_atendimento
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmb_tipo_atendimento = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.txt_empresa_final = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_empresa_inicial = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.bt_usuario = New System.Windows.Forms.Button()
        Me.cmb_usuario = New System.Windows.Forms.ComboBox()
        Me.txt_usuario = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmb_status = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dt_data_final = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dt_data_inicial = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dbg_atendimento = New System.Windows.Forms.DataGridView()
        Me.cont = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.atendimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.contato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Marketing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.email = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bairro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.empreendimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cidade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.comochegou = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.interesse = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vendedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dataquepegou = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataMedicao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataApresentacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.perspectiva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.arquiteto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.situacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.perdido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.motivoperdido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Loja = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dbg_acompanhamento = New System.Windows.Forms.DataGridView()
        Me.datahist = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.comenthist = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_atendimento_aberto = New System.Windows.Forms.TextBox()
        Me.txt_perspectiva_investimento = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_atendimento_fechado = New System.Windows.Forms.TextBox()
        Me.txt_perspectiva_fechado = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_atendimento_perdido = New System.Windows.Forms.TextBox()
        Me.txt_perspectiva_perdido = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txt_total_atendimento = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.bt_excluir = New System.Windows.Forms.Button()
        Me.txt_atendimento_excluir = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmb_empresa = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.dbg_atendimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_acompanhamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.cmb_tipo_atendimento)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.cmb_empresa)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.bt_pesquisar)
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Controls.Add(Me.txt_empresa_final)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.txt_empresa_inicial)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.bt_usuario)
        Me.Panel1.Controls.Add(Me.cmb_usuario)
        Me.Panel1.Controls.Add(Me.txt_usuario)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.cmb_status)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.dt_data_final)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.dt_data_inicial)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(-4, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1435, 68)
        Me.Panel1.TabIndex = 0
        '
        'cmb_tipo_atendimento
        '
        Me.cmb_tipo_atendimento.FormattingEnabled = True
        Me.cmb_tipo_atendimento.Items.AddRange(New Object() {"ate", "ctt"})
        Me.cmb_tipo_atendimento.Location = New System.Drawing.Point(426, 39)
        Me.cmb_tipo_atendimento.Name = "cmb_tipo_atendimento"
        Me.cmb_tipo_atendimento.Size = New System.Drawing.Size(121, 21)
        Me.cmb_tipo_atendimento.TabIndex = 15
        Me.cmb_tipo_atendimento.Text = "ate"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(300, 44)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(123, 13)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "Tipo de atendimento"
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_pesquisar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.White
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(1086, 13)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(125, 43)
        Me.bt_pesquisar.TabIndex = 8
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_pesquisar.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(1217, 13)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(125, 43)
        Me.bt_sair.TabIndex = 9
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'txt_empresa_final
        '
        Me.txt_empresa_final.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_empresa_final.Location = New System.Drawing.Point(202, 39)
        Me.txt_empresa_final.MaxLength = 3
        Me.txt_empresa_final.Name = "txt_empresa_final"
        Me.txt_empresa_final.Size = New System.Drawing.Size(46, 20)
        Me.txt_empresa_final.TabIndex = 4
        Me.txt_empresa_final.Text = "999"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(137, 42)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(62, 13)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Emp.Final"
        '
        'txt_empresa_inicial
        '
        Me.txt_empresa_inicial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_empresa_inicial.Location = New System.Drawing.Point(81, 38)
        Me.txt_empresa_inicial.MaxLength = 3
        Me.txt_empresa_inicial.Name = "txt_empresa_inicial"
        Me.txt_empresa_inicial.Size = New System.Drawing.Size(46, 20)
        Me.txt_empresa_inicial.TabIndex = 3
        Me.txt_empresa_inicial.Text = "001"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(9, 41)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 13)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Emp.Inicial"
        '
        'bt_usuario
        '
        Me.bt_usuario.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_usuario.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_usuario.Location = New System.Drawing.Point(1306, 10)
        Me.bt_usuario.Name = "bt_usuario"
        Me.bt_usuario.Size = New System.Drawing.Size(30, 21)
        Me.bt_usuario.TabIndex = 7
        Me.bt_usuario.Text = "..."
        Me.bt_usuario.UseVisualStyleBackColor = False
        Me.bt_usuario.Visible = False
        '
        'cmb_usuario
        '
        Me.cmb_usuario.FormattingEnabled = True
        Me.cmb_usuario.Location = New System.Drawing.Point(699, 13)
        Me.cmb_usuario.Name = "cmb_usuario"
        Me.cmb_usuario.Size = New System.Drawing.Size(381, 21)
        Me.cmb_usuario.TabIndex = 6
        '
        'txt_usuario
        '
        Me.txt_usuario.Enabled = False
        Me.txt_usuario.Location = New System.Drawing.Point(609, 13)
        Me.txt_usuario.Name = "txt_usuario"
        Me.txt_usuario.Size = New System.Drawing.Size(84, 20)
        Me.txt_usuario.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(556, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Usuário"
        '
        'cmb_status
        '
        Me.cmb_status.FormattingEnabled = True
        Me.cmb_status.Items.AddRange(New Object() {"", "Aberto", "Fechado", "Perdido", "Espera"})
        Me.cmb_status.Location = New System.Drawing.Point(426, 11)
        Me.cmb_status.Name = "cmb_status"
        Me.cmb_status.Size = New System.Drawing.Size(121, 21)
        Me.cmb_status.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(381, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Status"
        '
        'dt_data_final
        '
        Me.dt_data_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final.Location = New System.Drawing.Point(251, 10)
        Me.dt_data_final.Name = "dt_data_final"
        Me.dt_data_final.Size = New System.Drawing.Size(95, 20)
        Me.dt_data_final.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(186, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Data final"
        '
        'dt_data_inicial
        '
        Me.dt_data_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial.Location = New System.Drawing.Point(81, 10)
        Me.dt_data_inicial.Name = "dt_data_inicial"
        Me.dt_data_inicial.Size = New System.Drawing.Size(99, 20)
        Me.dt_data_inicial.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(9, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Data Inicial"
        '
        'dbg_atendimento
        '
        Me.dbg_atendimento.BackgroundColor = System.Drawing.Color.White
        Me.dbg_atendimento.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_atendimento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_atendimento.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cont, Me.atendimento, Me.data, Me.cliente, Me.contato, Me.Marketing, Me.email, Me.bairro, Me.empreendimento, Me.cidade, Me.comochegou, Me.interesse, Me.descricao, Me.vendedor, Me.dataquepegou, Me.DataMedicao, Me.DataApresentacao, Me.perspectiva, Me.arquiteto, Me.situacao, Me.perdido, Me.motivoperdido, Me.Loja})
        Me.dbg_atendimento.Location = New System.Drawing.Point(5, 86)
        Me.dbg_atendimento.Name = "dbg_atendimento"
        Me.dbg_atendimento.RowHeadersVisible = False
        Me.dbg_atendimento.Size = New System.Drawing.Size(949, 465)
        Me.dbg_atendimento.TabIndex = 1
        '
        'cont
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cont.DefaultCellStyle = DataGridViewCellStyle1
        Me.cont.FillWeight = 40.0!
        Me.cont.HeaderText = "Cont"
        Me.cont.Name = "cont"
        Me.cont.Visible = False
        Me.cont.Width = 40
        '
        'atendimento
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.atendimento.DefaultCellStyle = DataGridViewCellStyle2
        Me.atendimento.FillWeight = 65.0!
        Me.atendimento.HeaderText = "Id.Atend."
        Me.atendimento.Name = "atendimento"
        Me.atendimento.Width = 60
        '
        'data
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.data.DefaultCellStyle = DataGridViewCellStyle3
        Me.data.FillWeight = 80.0!
        Me.data.HeaderText = "Dt.Emis."
        Me.data.Name = "data"
        Me.data.Width = 70
        '
        'cliente
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cliente.DefaultCellStyle = DataGridViewCellStyle4
        Me.cliente.FillWeight = 250.0!
        Me.cliente.HeaderText = "Cliente"
        Me.cliente.Name = "cliente"
        Me.cliente.Width = 250
        '
        'contato
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.contato.DefaultCellStyle = DataGridViewCellStyle5
        Me.contato.FillWeight = 250.0!
        Me.contato.HeaderText = "Bairro"
        Me.contato.Name = "contato"
        Me.contato.Width = 250
        '
        'Marketing
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Marketing.DefaultCellStyle = DataGridViewCellStyle6
        Me.Marketing.HeaderText = "Marketing"
        Me.Marketing.Name = "Marketing"
        '
        'email
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.email.DefaultCellStyle = DataGridViewCellStyle7
        Me.email.FillWeight = 200.0!
        Me.email.HeaderText = "Vendedor"
        Me.email.Name = "email"
        Me.email.Width = 200
        '
        'bairro
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bairro.DefaultCellStyle = DataGridViewCellStyle8
        Me.bairro.FillWeight = 175.0!
        Me.bairro.HeaderText = "Telefone"
        Me.bairro.Name = "bairro"
        Me.bairro.Width = 175
        '
        'empreendimento
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.empreendimento.DefaultCellStyle = DataGridViewCellStyle9
        Me.empreendimento.FillWeight = 250.0!
        Me.empreendimento.HeaderText = "Empreendimento"
        Me.empreendimento.Name = "empreendimento"
        Me.empreendimento.Width = 250
        '
        'cidade
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cidade.DefaultCellStyle = DataGridViewCellStyle10
        Me.cidade.FillWeight = 175.0!
        Me.cidade.HeaderText = "Cidade"
        Me.cidade.Name = "cidade"
        Me.cidade.Width = 125
        '
        'comochegou
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.comochegou.DefaultCellStyle = DataGridViewCellStyle11
        Me.comochegou.FillWeight = 175.0!
        Me.comochegou.HeaderText = "Telefone"
        Me.comochegou.Name = "comochegou"
        Me.comochegou.Width = 175
        '
        'interesse
        '
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.interesse.DefaultCellStyle = DataGridViewCellStyle12
        Me.interesse.HeaderText = "Interesse"
        Me.interesse.Name = "interesse"
        '
        'descricao
        '
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.descricao.DefaultCellStyle = DataGridViewCellStyle13
        Me.descricao.FillWeight = 175.0!
        Me.descricao.HeaderText = "Ambientes"
        Me.descricao.Name = "descricao"
        Me.descricao.Width = 175
        '
        'vendedor
        '
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.vendedor.DefaultCellStyle = DataGridViewCellStyle14
        Me.vendedor.FillWeight = 175.0!
        Me.vendedor.HeaderText = "Vendedor"
        Me.vendedor.Name = "vendedor"
        Me.vendedor.Width = 175
        '
        'dataquepegou
        '
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dataquepegou.DefaultCellStyle = DataGridViewCellStyle15
        Me.dataquepegou.FillWeight = 80.0!
        Me.dataquepegou.HeaderText = "Dt.Inicial"
        Me.dataquepegou.Name = "dataquepegou"
        Me.dataquepegou.Width = 80
        '
        'DataMedicao
        '
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataMedicao.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataMedicao.HeaderText = "Dt.Medição"
        Me.DataMedicao.Name = "DataMedicao"
        '
        'DataApresentacao
        '
        Me.DataApresentacao.HeaderText = "Data Apres."
        Me.DataApresentacao.Name = "DataApresentacao"
        '
        'perspectiva
        '
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.perspectiva.DefaultCellStyle = DataGridViewCellStyle17
        Me.perspectiva.FillWeight = 80.0!
        Me.perspectiva.HeaderText = "Perspectiva Invest."
        Me.perspectiva.Name = "perspectiva"
        Me.perspectiva.Width = 80
        '
        'arquiteto
        '
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.arquiteto.DefaultCellStyle = DataGridViewCellStyle18
        Me.arquiteto.FillWeight = 175.0!
        Me.arquiteto.HeaderText = "Arquiteto/Indicador"
        Me.arquiteto.Name = "arquiteto"
        Me.arquiteto.Width = 175
        '
        'situacao
        '
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.situacao.DefaultCellStyle = DataGridViewCellStyle19
        Me.situacao.HeaderText = "Situação"
        Me.situacao.Name = "situacao"
        Me.situacao.Width = 80
        '
        'perdido
        '
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.perdido.DefaultCellStyle = DataGridViewCellStyle20
        Me.perdido.HeaderText = "Perdido"
        Me.perdido.Name = "perdido"
        '
        'motivoperdido
        '
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.motivoperdido.DefaultCellStyle = DataGridViewCellStyle21
        Me.motivoperdido.FillWeight = 175.0!
        Me.motivoperdido.HeaderText = "Motivo "
        Me.motivoperdido.Name = "motivoperdido"
        Me.motivoperdido.Width = 175
        '
        'Loja
        '
        Me.Loja.HeaderText = "Loja"
        Me.Loja.Name = "Loja"
        '
        'dbg_acompanhamento
        '
        Me.dbg_acompanhamento.BackgroundColor = System.Drawing.Color.White
        Me.dbg_acompanhamento.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_acompanhamento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_acompanhamento.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.datahist, Me.comenthist})
        Me.dbg_acompanhamento.Location = New System.Drawing.Point(960, 86)
        Me.dbg_acompanhamento.Name = "dbg_acompanhamento"
        Me.dbg_acompanhamento.RowHeadersVisible = False
        Me.dbg_acompanhamento.Size = New System.Drawing.Size(383, 533)
        Me.dbg_acompanhamento.TabIndex = 2
        '
        'datahist
        '
        Me.datahist.HeaderText = "Data"
        Me.datahist.Name = "datahist"
        Me.datahist.Width = 75
        '
        'comenthist
        '
        Me.comenthist.HeaderText = "Comentário"
        Me.comenthist.Name = "comenthist"
        Me.comenthist.Width = 300
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(68, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(183, 13)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Quantidade de atendimento em"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(12, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(238, 13)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Valor de perspectiva deste atendimentos"
        '
        'txt_atendimento_aberto
        '
        Me.txt_atendimento_aberto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_atendimento_aberto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_atendimento_aberto.ForeColor = System.Drawing.Color.Blue
        Me.txt_atendimento_aberto.Location = New System.Drawing.Point(254, 22)
        Me.txt_atendimento_aberto.Name = "txt_atendimento_aberto"
        Me.txt_atendimento_aberto.Size = New System.Drawing.Size(100, 20)
        Me.txt_atendimento_aberto.TabIndex = 20
        '
        'txt_perspectiva_investimento
        '
        Me.txt_perspectiva_investimento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_perspectiva_investimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_perspectiva_investimento.ForeColor = System.Drawing.Color.Blue
        Me.txt_perspectiva_investimento.Location = New System.Drawing.Point(254, 48)
        Me.txt_perspectiva_investimento.Name = "txt_perspectiva_investimento"
        Me.txt_perspectiva_investimento.Size = New System.Drawing.Size(100, 20)
        Me.txt_perspectiva_investimento.TabIndex = 21
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(274, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Aberto"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(379, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 13)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Fechado"
        '
        'txt_atendimento_fechado
        '
        Me.txt_atendimento_fechado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_atendimento_fechado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_atendimento_fechado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt_atendimento_fechado.Location = New System.Drawing.Point(360, 21)
        Me.txt_atendimento_fechado.Name = "txt_atendimento_fechado"
        Me.txt_atendimento_fechado.Size = New System.Drawing.Size(100, 20)
        Me.txt_atendimento_fechado.TabIndex = 24
        '
        'txt_perspectiva_fechado
        '
        Me.txt_perspectiva_fechado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_perspectiva_fechado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_perspectiva_fechado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt_perspectiva_fechado.Location = New System.Drawing.Point(360, 48)
        Me.txt_perspectiva_fechado.Name = "txt_perspectiva_fechado"
        Me.txt_perspectiva_fechado.Size = New System.Drawing.Size(100, 20)
        Me.txt_perspectiva_fechado.TabIndex = 25
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(491, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Perdido"
        '
        'txt_atendimento_perdido
        '
        Me.txt_atendimento_perdido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_atendimento_perdido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_atendimento_perdido.ForeColor = System.Drawing.Color.Red
        Me.txt_atendimento_perdido.Location = New System.Drawing.Point(466, 21)
        Me.txt_atendimento_perdido.Name = "txt_atendimento_perdido"
        Me.txt_atendimento_perdido.Size = New System.Drawing.Size(100, 20)
        Me.txt_atendimento_perdido.TabIndex = 27
        '
        'txt_perspectiva_perdido
        '
        Me.txt_perspectiva_perdido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_perspectiva_perdido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_perspectiva_perdido.ForeColor = System.Drawing.Color.Red
        Me.txt_perspectiva_perdido.Location = New System.Drawing.Point(466, 48)
        Me.txt_perspectiva_perdido.Name = "txt_perspectiva_perdido"
        Me.txt_perspectiva_perdido.Size = New System.Drawing.Size(100, 20)
        Me.txt_perspectiva_perdido.TabIndex = 28
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel2.Controls.Add(Me.txt_total_atendimento)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.txt_perspectiva_perdido)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.txt_atendimento_perdido)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.txt_perspectiva_fechado)
        Me.Panel2.Controls.Add(Me.txt_atendimento_fechado)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.txt_perspectiva_investimento)
        Me.Panel2.Controls.Add(Me.txt_atendimento_aberto)
        Me.Panel2.Location = New System.Drawing.Point(172, 555)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(782, 84)
        Me.Panel2.TabIndex = 29
        '
        'txt_total_atendimento
        '
        Me.txt_total_atendimento.Location = New System.Drawing.Point(572, 21)
        Me.txt_total_atendimento.Name = "txt_total_atendimento"
        Me.txt_total_atendimento.Size = New System.Drawing.Size(100, 20)
        Me.txt_total_atendimento.TabIndex = 30
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(599, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(36, 13)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Total"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel3.Controls.Add(Me.bt_excluir)
        Me.Panel3.Controls.Add(Me.txt_atendimento_excluir)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Location = New System.Drawing.Point(7, 554)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(159, 85)
        Me.Panel3.TabIndex = 30
        '
        'bt_excluir
        '
        Me.bt_excluir.BackColor = System.Drawing.Color.SlateGray
        Me.bt_excluir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_excluir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_excluir.ForeColor = System.Drawing.Color.White
        Me.bt_excluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_excluir.Location = New System.Drawing.Point(8, 32)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(143, 43)
        Me.bt_excluir.TabIndex = 28
        Me.bt_excluir.Text = "Excluir [F3]"
        Me.bt_excluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_excluir.UseVisualStyleBackColor = False
        '
        'txt_atendimento_excluir
        '
        Me.txt_atendimento_excluir.Location = New System.Drawing.Point(70, 7)
        Me.txt_atendimento_excluir.Name = "txt_atendimento_excluir"
        Me.txt_atendimento_excluir.Size = New System.Drawing.Size(81, 20)
        Me.txt_atendimento_excluir.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(5, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Cód do ID"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SlateGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(960, 616)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(383, 23)
        Me.Button1.TabIndex = 31
        Me.Button1.Text = "Cotação em concorrentes"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'cmb_empresa
        '
        Me.cmb_empresa.FormattingEnabled = True
        Me.cmb_empresa.Location = New System.Drawing.Point(699, 38)
        Me.cmb_empresa.Name = "cmb_empresa"
        Me.cmb_empresa.Size = New System.Drawing.Size(381, 21)
        Me.cmb_empresa.TabIndex = 14
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(588, 43)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(108, 13)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "Nome da empresa"
        '
        'frm_pesq_gerenciamento_atendimento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1374, 730)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.dbg_acompanhamento)
        Me.Controls.Add(Me.dbg_atendimento)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frm_pesq_gerenciamento_atendimento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Geenciamento de atendimento"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dbg_atendimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_acompanhamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents bt_usuario As System.Windows.Forms.Button
    Friend WithEvents cmb_usuario As System.Windows.Forms.ComboBox
    Friend WithEvents txt_usuario As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmb_status As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dt_data_final As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dt_data_inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dbg_atendimento As System.Windows.Forms.DataGridView
    Friend WithEvents dbg_acompanhamento As System.Windows.Forms.DataGridView
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_atendimento_aberto As System.Windows.Forms.TextBox
    Friend WithEvents txt_perspectiva_investimento As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_atendimento_fechado As System.Windows.Forms.TextBox
    Friend WithEvents txt_perspectiva_fechado As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_atendimento_perdido As System.Windows.Forms.TextBox
    Friend WithEvents txt_perspectiva_perdido As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents bt_pesquisar As System.Windows.Forms.Button
    Friend WithEvents txt_total_atendimento As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt_empresa_final As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt_empresa_inicial As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txt_atendimento_excluir As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents bt_excluir As System.Windows.Forms.Button
    Friend WithEvents cont As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents atendimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents data As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents contato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Marketing As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents email As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bairro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents empreendimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cidade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents comochegou As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents interesse As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descricao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vendedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dataquepegou As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataMedicao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataApresentacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents perspectiva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents arquiteto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents situacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents perdido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents motivoperdido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Loja As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmb_tipo_atendimento As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents datahist As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents comenthist As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmb_empresa As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
