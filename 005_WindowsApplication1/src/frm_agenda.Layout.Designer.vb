Partial Class frm_agenda
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Txt_Id_Venda = New System.Windows.Forms.TextBox()
        Me.Dt_Data_Inicial = New System.Windows.Forms.DateTimePicker()
        Me.Dt_Data_Final = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbl_total_venda_bruta = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_informacao = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtValorRevisado = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtIdInterno = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dbg_agenda = New System.Windows.Forms.DataGridView()
        Me.atendimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ASTEC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Lbl_Relogio = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dbg_venda_a = New System.Windows.Forms.DataGridView()
        Me.IDVenda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomeCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorBruto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dbg_astec = New System.Windows.Forms.DataGridView()
        Me.CódAstec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClienteAstec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmisssaoAstec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UsuarioAstec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TelefoneAStec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EnderecoEntregaAstec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl_assistencia = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.bt_pesquisa_aniversariantes = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.bt_conferencia = New System.Windows.Forms.Button()
        Me.bt_revisao = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.BT_CONTRATO = New System.Windows.Forms.Button()
        Me.BT_IMPRIMIR = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.bt_pesq_tit_agenda = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.bt_lanca_custo = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.bt_requisicao_compra = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.bt_cliente1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txt_nome_final = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_nome_inicial = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.cmb_tipo_pesquisa = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.dbg_pesq_os = New System.Windows.Forms.DataGridView()
        Me.codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdVendaAstec1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cod_cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.razao_social = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.data_emissao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.usuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dt_execucao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txt_total_atendimento = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_perspectiva_perdido = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.txt_atendimento_perdido = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt_perspectiva_fechado = New System.Windows.Forms.TextBox()
        Me.txt_atendimento_fechado = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt_perspectiva_investimento = New System.Windows.Forms.TextBox()
        Me.txt_atendimento_aberto = New System.Windows.Forms.TextBox()
        Me.cmb_tipo_atendimento = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txt_empresa_final = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txt_empresa_inicial = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmb_usuario = New System.Windows.Forms.ComboBox()
        Me.txt_usuario = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmb_status = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.dt_data_final_atendimento = New System.Windows.Forms.DateTimePicker()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.dt_data_inicial_atendimento = New System.Windows.Forms.DateTimePicker()
        Me.dbg_atendimento = New System.Windows.Forms.DataGridView()
        Me.cont = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.dbg_produto_planejado = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataVenda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescricaoProduto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtdeVendida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AutorizadoCompra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDINTERNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dbg_agenda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.dbg_venda_a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_astec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.dbg_pesq_os, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.dbg_atendimento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.dbg_produto_planejado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Txt_Id_Venda
        '
        Me.Txt_Id_Venda.BackColor = System.Drawing.Color.Beige
        Me.Txt_Id_Venda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_Id_Venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Venda.Location = New System.Drawing.Point(27, 23)
        Me.Txt_Id_Venda.MaxLength = 9
        Me.Txt_Id_Venda.Name = "Txt_Id_Venda"
        Me.Txt_Id_Venda.Size = New System.Drawing.Size(95, 26)
        Me.Txt_Id_Venda.TabIndex = 1
        '
        'Dt_Data_Inicial
        '
        Me.Dt_Data_Inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dt_Data_Inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dt_Data_Inicial.Location = New System.Drawing.Point(161, 23)
        Me.Dt_Data_Inicial.Name = "Dt_Data_Inicial"
        Me.Dt_Data_Inicial.Size = New System.Drawing.Size(99, 22)
        Me.Dt_Data_Inicial.TabIndex = 2
        '
        'Dt_Data_Final
        '
        Me.Dt_Data_Final.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dt_Data_Final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dt_Data_Final.Location = New System.Drawing.Point(364, 22)
        Me.Dt_Data_Final.Name = "Dt_Data_Final"
        Me.Dt_Data_Final.Size = New System.Drawing.Size(127, 22)
        Me.Dt_Data_Final.TabIndex = 4
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lbl_total_venda_bruta)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Dt_Data_Inicial)
        Me.GroupBox1.Controls.Add(Me.Dt_Data_Final)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(908, 62)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SlateGray
        Me.Label7.Location = New System.Drawing.Point(296, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Data Final"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SlateGray
        Me.Label6.Location = New System.Drawing.Point(86, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Data Inicial"
        '
        'lbl_total_venda_bruta
        '
        Me.lbl_total_venda_bruta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_total_venda_bruta.ForeColor = System.Drawing.Color.SlateGray
        Me.lbl_total_venda_bruta.Location = New System.Drawing.Point(627, 22)
        Me.lbl_total_venda_bruta.Name = "lbl_total_venda_bruta"
        Me.lbl_total_venda_bruta.Size = New System.Drawing.Size(100, 23)
        Me.lbl_total_venda_bruta.TabIndex = 8
        Me.lbl_total_venda_bruta.Text = "0,00"
        Me.lbl_total_venda_bruta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SlateGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(767, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(135, 29)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Filtrar"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SlateGray
        Me.Label8.Location = New System.Drawing.Point(497, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(126, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Total de venda bruta"
        '
        'txt_informacao
        '
        Me.txt_informacao.BackColor = System.Drawing.Color.SlateGray
        Me.txt_informacao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_informacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_informacao.ForeColor = System.Drawing.Color.White
        Me.txt_informacao.Location = New System.Drawing.Point(27, 206)
        Me.txt_informacao.Multiline = True
        Me.txt_informacao.Name = "txt_informacao"
        Me.txt_informacao.Size = New System.Drawing.Size(332, 42)
        Me.txt_informacao.TabIndex = 18
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(259, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Novo Valor"
        '
        'TxtValorRevisado
        '
        Me.TxtValorRevisado.BackColor = System.Drawing.Color.Beige
        Me.TxtValorRevisado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtValorRevisado.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtValorRevisado.Location = New System.Drawing.Point(242, 23)
        Me.TxtValorRevisado.Name = "TxtValorRevisado"
        Me.TxtValorRevisado.Size = New System.Drawing.Size(117, 26)
        Me.TxtValorRevisado.TabIndex = 3
        Me.TxtValorRevisado.Text = "0,00"
        Me.TxtValorRevisado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(173, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "ID.Interno"
        '
        'TxtIdInterno
        '
        Me.TxtIdInterno.BackColor = System.Drawing.Color.Beige
        Me.TxtIdInterno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtIdInterno.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIdInterno.Location = New System.Drawing.Point(176, 23)
        Me.TxtIdInterno.Name = "TxtIdInterno"
        Me.TxtIdInterno.Size = New System.Drawing.Size(60, 26)
        Me.TxtIdInterno.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(23, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Código da venda"
        '
        'dbg_agenda
        '
        Me.dbg_agenda.BackgroundColor = System.Drawing.Color.White
        Me.dbg_agenda.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dbg_agenda.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_agenda.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_agenda.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.atendimento, Me.cliente, Me.data, Me.status, Me.ASTEC})
        Me.dbg_agenda.Location = New System.Drawing.Point(3, 28)
        Me.dbg_agenda.Name = "dbg_agenda"
        Me.dbg_agenda.RowHeadersVisible = False
        Me.dbg_agenda.Size = New System.Drawing.Size(495, 210)
        Me.dbg_agenda.TabIndex = 0
        '
        'atendimento
        '
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.atendimento.DefaultCellStyle = DataGridViewCellStyle1
        Me.atendimento.HeaderText = "Aten"
        Me.atendimento.Name = "atendimento"
        Me.atendimento.Width = 65
        '
        'cliente
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cliente.DefaultCellStyle = DataGridViewCellStyle2
        Me.cliente.HeaderText = "Cliente"
        Me.cliente.Name = "cliente"
        Me.cliente.Width = 270
        '
        'data
        '
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.data.DefaultCellStyle = DataGridViewCellStyle3
        Me.data.HeaderText = "Data"
        Me.data.Name = "data"
        Me.data.Width = 80
        '
        'status
        '
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.status.DefaultCellStyle = DataGridViewCellStyle4
        Me.status.HeaderText = "Status"
        Me.status.Name = "status"
        Me.status.Width = 75
        '
        'ASTEC
        '
        Me.ASTEC.HeaderText = "ASTEC"
        Me.ASTEC.Name = "ASTEC"
        Me.ASTEC.Visible = False
        '
        'Lbl_Relogio
        '
        Me.Lbl_Relogio.AutoSize = True
        Me.Lbl_Relogio.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Relogio.ForeColor = System.Drawing.Color.White
        Me.Lbl_Relogio.Location = New System.Drawing.Point(14, 283)
        Me.Lbl_Relogio.Name = "Lbl_Relogio"
        Me.Lbl_Relogio.Size = New System.Drawing.Size(44, 18)
        Me.Lbl_Relogio.TabIndex = 0
        Me.Lbl_Relogio.Text = "00:00"
        Me.Lbl_Relogio.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SlateGray
        Me.Panel1.Controls.Add(Me.dbg_venda_a)
        Me.Panel1.Controls.Add(Me.dbg_astec)
        Me.Panel1.Controls.Add(Me.lbl_assistencia)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.dbg_agenda)
        Me.Panel1.Location = New System.Drawing.Point(6, 77)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(906, 489)
        Me.Panel1.TabIndex = 9
        '
        'dbg_venda_a
        '
        Me.dbg_venda_a.BackgroundColor = System.Drawing.Color.White
        Me.dbg_venda_a.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_venda_a.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_venda_a.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDVenda, Me.NomeCliente, Me.QA, Me.LP, Me.ValorBruto})
        Me.dbg_venda_a.Location = New System.Drawing.Point(505, 28)
        Me.dbg_venda_a.Name = "dbg_venda_a"
        Me.dbg_venda_a.RowHeadersVisible = False
        Me.dbg_venda_a.Size = New System.Drawing.Size(398, 210)
        Me.dbg_venda_a.TabIndex = 1
        '
        'IDVenda
        '
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IDVenda.DefaultCellStyle = DataGridViewCellStyle5
        Me.IDVenda.HeaderText = "Id.Venda"
        Me.IDVenda.Name = "IDVenda"
        Me.IDVenda.Width = 70
        '
        'NomeCliente
        '
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NomeCliente.DefaultCellStyle = DataGridViewCellStyle6
        Me.NomeCliente.HeaderText = "Cliente"
        Me.NomeCliente.Name = "NomeCliente"
        Me.NomeCliente.Width = 167
        '
        'QA
        '
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QA.DefaultCellStyle = DataGridViewCellStyle7
        Me.QA.HeaderText = "QA"
        Me.QA.Name = "QA"
        Me.QA.Width = 35
        '
        'LP
        '
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LP.DefaultCellStyle = DataGridViewCellStyle8
        Me.LP.HeaderText = "LP"
        Me.LP.Name = "LP"
        Me.LP.Width = 35
        '
        'ValorBruto
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ValorBruto.DefaultCellStyle = DataGridViewCellStyle9
        Me.ValorBruto.HeaderText = "Vlr.Bruto"
        Me.ValorBruto.Name = "ValorBruto"
        Me.ValorBruto.Width = 85
        '
        'dbg_astec
        '
        Me.dbg_astec.BackgroundColor = System.Drawing.Color.White
        Me.dbg_astec.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_astec.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_astec.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CódAstec, Me.ClienteAstec, Me.EmisssaoAstec, Me.UsuarioAstec, Me.TelefoneAStec, Me.EnderecoEntregaAstec})
        Me.dbg_astec.Location = New System.Drawing.Point(3, 260)
        Me.dbg_astec.Name = "dbg_astec"
        Me.dbg_astec.RowHeadersVisible = False
        Me.dbg_astec.Size = New System.Drawing.Size(900, 214)
        Me.dbg_astec.TabIndex = 3
        '
        'CódAstec
        '
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CódAstec.DefaultCellStyle = DataGridViewCellStyle10
        Me.CódAstec.HeaderText = "Código"
        Me.CódAstec.Name = "CódAstec"
        Me.CódAstec.Width = 55
        '
        'ClienteAstec
        '
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClienteAstec.DefaultCellStyle = DataGridViewCellStyle11
        Me.ClienteAstec.HeaderText = "Cliente"
        Me.ClienteAstec.Name = "ClienteAstec"
        Me.ClienteAstec.Width = 318
        '
        'EmisssaoAstec
        '
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmisssaoAstec.DefaultCellStyle = DataGridViewCellStyle12
        Me.EmisssaoAstec.HeaderText = "Dt.Em."
        Me.EmisssaoAstec.Name = "EmisssaoAstec"
        Me.EmisssaoAstec.Width = 60
        '
        'UsuarioAstec
        '
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UsuarioAstec.DefaultCellStyle = DataGridViewCellStyle13
        Me.UsuarioAstec.HeaderText = "Usuário"
        Me.UsuarioAstec.Name = "UsuarioAstec"
        Me.UsuarioAstec.Width = 63
        '
        'TelefoneAStec
        '
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TelefoneAStec.DefaultCellStyle = DataGridViewCellStyle14
        Me.TelefoneAStec.HeaderText = "Telefone"
        Me.TelefoneAStec.Name = "TelefoneAStec"
        '
        'EnderecoEntregaAstec
        '
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnderecoEntregaAstec.DefaultCellStyle = DataGridViewCellStyle15
        Me.EnderecoEntregaAstec.HeaderText = "Endereco Entrega"
        Me.EnderecoEntregaAstec.Name = "EnderecoEntregaAstec"
        Me.EnderecoEntregaAstec.Width = 300
        '
        'lbl_assistencia
        '
        Me.lbl_assistencia.AutoSize = True
        Me.lbl_assistencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_assistencia.ForeColor = System.Drawing.Color.White
        Me.lbl_assistencia.Location = New System.Drawing.Point(0, 244)
        Me.lbl_assistencia.Name = "lbl_assistencia"
        Me.lbl_assistencia.Size = New System.Drawing.Size(123, 13)
        Me.lbl_assistencia.TabIndex = 6
        Me.lbl_assistencia.Text = "Assistência técnicas"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(505, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(253, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Informação de valores de tabela do promob"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(4, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Compromissos"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SlateGray
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.bt_pesquisa_aniversariantes)
        Me.Panel2.Controls.Add(Me.Button6)
        Me.Panel2.Controls.Add(Me.txt_informacao)
        Me.Panel2.Controls.Add(Me.bt_conferencia)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.bt_revisao)
        Me.Panel2.Controls.Add(Me.TxtValorRevisado)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Txt_Id_Venda)
        Me.Panel2.Controls.Add(Me.TxtIdInterno)
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Controls.Add(Me.BT_CONTRATO)
        Me.Panel2.Controls.Add(Me.BT_IMPRIMIR)
        Me.Panel2.Location = New System.Drawing.Point(945, 31)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(393, 263)
        Me.Panel2.TabIndex = 10
        '
        'bt_pesquisa_aniversariantes
        '
        Me.bt_pesquisa_aniversariantes.BackColor = System.Drawing.Color.White
        Me.bt_pesquisa_aniversariantes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisa_aniversariantes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisa_aniversariantes.ForeColor = System.Drawing.Color.Black
        Me.bt_pesquisa_aniversariantes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisa_aniversariantes.Location = New System.Drawing.Point(198, 154)
        Me.bt_pesquisa_aniversariantes.Name = "bt_pesquisa_aniversariantes"
        Me.bt_pesquisa_aniversariantes.Size = New System.Drawing.Size(161, 41)
        Me.bt_pesquisa_aniversariantes.TabIndex = 20
        Me.bt_pesquisa_aniversariantes.Text = "Pesquisa Aniversariantes"
        Me.bt_pesquisa_aniversariantes.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.White
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(26, 154)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(161, 41)
        Me.Button6.TabIndex = 19
        Me.Button6.Text = "Pesquisa Pontuação"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'bt_conferencia
        '
        Me.bt_conferencia.BackColor = System.Drawing.Color.White
        Me.bt_conferencia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_conferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_conferencia.ForeColor = System.Drawing.Color.Black
        Me.bt_conferencia.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_conferencia.Location = New System.Drawing.Point(27, 60)
        Me.bt_conferencia.Name = "bt_conferencia"
        Me.bt_conferencia.Size = New System.Drawing.Size(161, 41)
        Me.bt_conferencia.TabIndex = 4
        Me.bt_conferencia.Text = "Conferência medida"
        Me.bt_conferencia.UseVisualStyleBackColor = False
        '
        'bt_revisao
        '
        Me.bt_revisao.BackColor = System.Drawing.Color.White
        Me.bt_revisao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_revisao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_revisao.ForeColor = System.Drawing.Color.Black
        Me.bt_revisao.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_revisao.Location = New System.Drawing.Point(198, 60)
        Me.bt_revisao.Name = "bt_revisao"
        Me.bt_revisao.Size = New System.Drawing.Size(161, 41)
        Me.bt_revisao.TabIndex = 5
        Me.bt_revisao.Text = "Revisão do Projeto"
        Me.bt_revisao.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Image = My.Resources.Resources.bt_filtrar1
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(128, 23)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(42, 26)
        Me.Button3.TabIndex = 5
        Me.Button3.UseVisualStyleBackColor = True
        '
        'BT_CONTRATO
        '
        Me.BT_CONTRATO.BackColor = System.Drawing.Color.White
        Me.BT_CONTRATO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BT_CONTRATO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_CONTRATO.ForeColor = System.Drawing.Color.Black
        Me.BT_CONTRATO.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT_CONTRATO.Location = New System.Drawing.Point(198, 107)
        Me.BT_CONTRATO.Name = "BT_CONTRATO"
        Me.BT_CONTRATO.Size = New System.Drawing.Size(161, 41)
        Me.BT_CONTRATO.TabIndex = 7
        Me.BT_CONTRATO.Text = "Contrato [F10]"
        Me.BT_CONTRATO.UseVisualStyleBackColor = False
        '
        'BT_IMPRIMIR
        '
        Me.BT_IMPRIMIR.BackColor = System.Drawing.Color.White
        Me.BT_IMPRIMIR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BT_IMPRIMIR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_IMPRIMIR.ForeColor = System.Drawing.Color.Black
        Me.BT_IMPRIMIR.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT_IMPRIMIR.Location = New System.Drawing.Point(27, 107)
        Me.BT_IMPRIMIR.Name = "BT_IMPRIMIR"
        Me.BT_IMPRIMIR.Size = New System.Drawing.Size(161, 41)
        Me.BT_IMPRIMIR.TabIndex = 6
        Me.BT_IMPRIMIR.Text = "Imp 2a.Via [F7]"
        Me.BT_IMPRIMIR.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.SlateGray
        Me.Panel3.Controls.Add(Me.bt_pesq_tit_agenda)
        Me.Panel3.Controls.Add(Me.Button7)
        Me.Panel3.Controls.Add(Me.bt_lanca_custo)
        Me.Panel3.Controls.Add(Me.Lbl_Relogio)
        Me.Panel3.Controls.Add(Me.bt_sair)
        Me.Panel3.Controls.Add(Me.Button5)
        Me.Panel3.Controls.Add(Me.bt_requisicao_compra)
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Controls.Add(Me.bt_cliente1)
        Me.Panel3.Controls.Add(Me.Button4)
        Me.Panel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel3.Location = New System.Drawing.Point(945, 300)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(393, 313)
        Me.Panel3.TabIndex = 11
        '
        'bt_pesq_tit_agenda
        '
        Me.bt_pesq_tit_agenda.BackColor = System.Drawing.Color.White
        Me.bt_pesq_tit_agenda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesq_tit_agenda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesq_tit_agenda.ForeColor = System.Drawing.Color.Black
        Me.bt_pesq_tit_agenda.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.bt_pesq_tit_agenda.Location = New System.Drawing.Point(29, 228)
        Me.bt_pesq_tit_agenda.Name = "bt_pesq_tit_agenda"
        Me.bt_pesq_tit_agenda.Size = New System.Drawing.Size(161, 41)
        Me.bt_pesq_tit_agenda.TabIndex = 36
        Me.bt_pesq_tit_agenda.Text = "Titulos a vencer"
        Me.bt_pesq_tit_agenda.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_pesq_tit_agenda.UseVisualStyleBackColor = False
        Me.bt_pesq_tit_agenda.Visible = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.White
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button7.Location = New System.Drawing.Point(27, 181)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(161, 41)
        Me.Button7.TabIndex = 35
        Me.Button7.Text = "Minhas Vendas"
        Me.Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button7.UseVisualStyleBackColor = False
        '
        'bt_lanca_custo
        '
        Me.bt_lanca_custo.BackColor = System.Drawing.Color.White
        Me.bt_lanca_custo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_lanca_custo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_lanca_custo.ForeColor = System.Drawing.Color.Black
        Me.bt_lanca_custo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_lanca_custo.Location = New System.Drawing.Point(199, 132)
        Me.bt_lanca_custo.Name = "bt_lanca_custo"
        Me.bt_lanca_custo.Size = New System.Drawing.Size(161, 41)
        Me.bt_lanca_custo.TabIndex = 34
        Me.bt_lanca_custo.Text = "Lançar Custo"
        Me.bt_lanca_custo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_lanca_custo.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.White
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.Black
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(199, 181)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(161, 41)
        Me.bt_sair.TabIndex = 30
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.White
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(199, 83)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(161, 41)
        Me.Button5.TabIndex = 33
        Me.Button5.Text = "Pesquisar Cliente"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'bt_requisicao_compra
        '
        Me.bt_requisicao_compra.BackColor = System.Drawing.Color.White
        Me.bt_requisicao_compra.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_requisicao_compra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_requisicao_compra.ForeColor = System.Drawing.Color.Black
        Me.bt_requisicao_compra.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_requisicao_compra.Location = New System.Drawing.Point(27, 132)
        Me.bt_requisicao_compra.Name = "bt_requisicao_compra"
        Me.bt_requisicao_compra.Size = New System.Drawing.Size(161, 41)
        Me.bt_requisicao_compra.TabIndex = 2
        Me.bt_requisicao_compra.Text = "       Requisição de compra"
        Me.bt_requisicao_compra.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(27, 36)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(161, 41)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Lançar cheques"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'bt_cliente1
        '
        Me.bt_cliente1.BackColor = System.Drawing.Color.White
        Me.bt_cliente1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_cliente1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_cliente1.ForeColor = System.Drawing.Color.Black
        Me.bt_cliente1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_cliente1.Location = New System.Drawing.Point(28, 83)
        Me.bt_cliente1.Name = "bt_cliente1"
        Me.bt_cliente1.Size = New System.Drawing.Size(161, 41)
        Me.bt_cliente1.TabIndex = 32
        Me.bt_cliente1.Text = "Cadastrar Cliente"
        Me.bt_cliente1.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.White
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(199, 36)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(161, 41)
        Me.Button4.TabIndex = 31
        Me.Button4.Text = "Nota Promissória"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(13, 13)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(926, 600)
        Me.TabControl1.TabIndex = 12
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(918, 574)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Geral"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txt_nome_final)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.txt_nome_inicial)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.cmb_tipo_pesquisa)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Button8)
        Me.TabPage2.Controls.Add(Me.dbg_pesq_os)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(918, 574)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Assistências"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'txt_nome_final
        '
        Me.txt_nome_final.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nome_final.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nome_final.Location = New System.Drawing.Point(580, 16)
        Me.txt_nome_final.Name = "txt_nome_final"
        Me.txt_nome_final.Size = New System.Drawing.Size(187, 20)
        Me.txt_nome_final.TabIndex = 34
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.SlateGray
        Me.Label10.Location = New System.Drawing.Point(508, 19)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 13)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "Nome Final"
        '
        'txt_nome_inicial
        '
        Me.txt_nome_inicial.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nome_inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nome_inicial.Location = New System.Drawing.Point(314, 16)
        Me.txt_nome_inicial.Name = "txt_nome_inicial"
        Me.txt_nome_inicial.Size = New System.Drawing.Size(184, 20)
        Me.txt_nome_inicial.TabIndex = 32
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.SlateGray
        Me.Label39.Location = New System.Drawing.Point(234, 19)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(77, 13)
        Me.Label39.TabIndex = 31
        Me.Label39.Text = "Nome Inicial"
        '
        'cmb_tipo_pesquisa
        '
        Me.cmb_tipo_pesquisa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_tipo_pesquisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_tipo_pesquisa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_tipo_pesquisa.FormattingEnabled = True
        Me.cmb_tipo_pesquisa.Items.AddRange(New Object() {"Todos", "Aberto", "Terminado"})
        Me.cmb_tipo_pesquisa.Location = New System.Drawing.Point(109, 14)
        Me.cmb_tipo_pesquisa.Name = "cmb_tipo_pesquisa"
        Me.cmb_tipo_pesquisa.Size = New System.Drawing.Size(114, 21)
        Me.cmb_tipo_pesquisa.TabIndex = 30
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SlateGray
        Me.Label9.Location = New System.Drawing.Point(2, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 13)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "Tipo de pesquisa"
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.SlateGray
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button8.Location = New System.Drawing.Point(775, 14)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(128, 25)
        Me.Button8.TabIndex = 28
        Me.Button8.Text = "Pesquisar"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'dbg_pesq_os
        '
        Me.dbg_pesq_os.BackgroundColor = System.Drawing.Color.White
        Me.dbg_pesq_os.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_pesq_os.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_pesq_os.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.codigo, Me.IdVendaAstec1, Me.cod_cliente, Me.razao_social, Me.data_emissao, Me.usuario, Me.DataGridViewTextBoxColumn1, Me.dt_execucao})
        Me.dbg_pesq_os.Location = New System.Drawing.Point(6, 46)
        Me.dbg_pesq_os.Name = "dbg_pesq_os"
        Me.dbg_pesq_os.RowHeadersVisible = False
        Me.dbg_pesq_os.Size = New System.Drawing.Size(906, 520)
        Me.dbg_pesq_os.TabIndex = 3
        '
        'codigo
        '
        Me.codigo.HeaderText = "Código"
        Me.codigo.Name = "codigo"
        Me.codigo.Width = 83
        '
        'IdVendaAstec1
        '
        Me.IdVendaAstec1.HeaderText = "Id.Venda"
        Me.IdVendaAstec1.Name = "IdVendaAstec1"
        Me.IdVendaAstec1.Width = 85
        '
        'cod_cliente
        '
        Me.cod_cliente.HeaderText = "Cód.Cliente"
        Me.cod_cliente.Name = "cod_cliente"
        Me.cod_cliente.Width = 85
        '
        'razao_social
        '
        Me.razao_social.HeaderText = "Razão Social"
        Me.razao_social.Name = "razao_social"
        Me.razao_social.Width = 296
        '
        'data_emissao
        '
        Me.data_emissao.HeaderText = "Data da emissão"
        Me.data_emissao.Name = "data_emissao"
        Me.data_emissao.Width = 85
        '
        'usuario
        '
        Me.usuario.HeaderText = "Cód.Usuário"
        Me.usuario.Name = "usuario"
        Me.usuario.Width = 85
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 85
        '
        'dt_execucao
        '
        Me.dt_execucao.HeaderText = "Dt.Exec."
        Me.dt_execucao.Name = "dt_execucao"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel4)
        Me.TabPage3.Controls.Add(Me.cmb_tipo_atendimento)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.txt_empresa_final)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.txt_empresa_inicial)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.cmb_usuario)
        Me.TabPage3.Controls.Add(Me.txt_usuario)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.cmb_status)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.dt_data_final_atendimento)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Controls.Add(Me.dt_data_inicial_atendimento)
        Me.TabPage3.Controls.Add(Me.dbg_atendimento)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(918, 574)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Atendimentos"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel4.Controls.Add(Me.txt_total_atendimento)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.txt_perspectiva_perdido)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.bt_pesquisar)
        Me.Panel4.Controls.Add(Me.txt_atendimento_perdido)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.txt_perspectiva_fechado)
        Me.Panel4.Controls.Add(Me.txt_atendimento_fechado)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.txt_perspectiva_investimento)
        Me.Panel4.Controls.Add(Me.txt_atendimento_aberto)
        Me.Panel4.Location = New System.Drawing.Point(3, 493)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(912, 73)
        Me.Panel4.TabIndex = 49
        '
        'txt_total_atendimento
        '
        Me.txt_total_atendimento.Location = New System.Drawing.Point(572, 21)
        Me.txt_total_atendimento.Name = "txt_total_atendimento"
        Me.txt_total_atendimento.Size = New System.Drawing.Size(100, 20)
        Me.txt_total_atendimento.TabIndex = 30
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(599, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 13)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = "Total"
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
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(12, 51)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(238, 13)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "Valor de perspectiva deste atendimentos"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(68, 25)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(183, 13)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "Quantidade de atendimento em"
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_pesquisar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.White
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(782, 6)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(125, 59)
        Me.bt_pesquisar.TabIndex = 42
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_pesquisar.UseVisualStyleBackColor = False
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
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(491, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 13)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Perdido"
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
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(379, 6)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 13)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "Fechado"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(274, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(44, 13)
        Me.Label16.TabIndex = 22
        Me.Label16.Text = "Aberto"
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
        'cmb_tipo_atendimento
        '
        Me.cmb_tipo_atendimento.FormattingEnabled = True
        Me.cmb_tipo_atendimento.Items.AddRange(New Object() {"ate", "ctt"})
        Me.cmb_tipo_atendimento.Location = New System.Drawing.Point(391, 43)
        Me.cmb_tipo_atendimento.Name = "cmb_tipo_atendimento"
        Me.cmb_tipo_atendimento.Size = New System.Drawing.Size(121, 21)
        Me.cmb_tipo_atendimento.TabIndex = 47
        Me.cmb_tipo_atendimento.Text = "ate"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(265, 48)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(123, 13)
        Me.Label17.TabIndex = 48
        Me.Label17.Text = "Tipo de atendimento"
        '
        'txt_empresa_final
        '
        Me.txt_empresa_final.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_empresa_final.Location = New System.Drawing.Point(200, 43)
        Me.txt_empresa_final.MaxLength = 3
        Me.txt_empresa_final.Name = "txt_empresa_final"
        Me.txt_empresa_final.Size = New System.Drawing.Size(46, 20)
        Me.txt_empresa_final.TabIndex = 38
        Me.txt_empresa_final.Text = "999"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(135, 46)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 13)
        Me.Label19.TabIndex = 44
        Me.Label19.Text = "Emp.Final"
        '
        'txt_empresa_inicial
        '
        Me.txt_empresa_inicial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_empresa_inicial.Location = New System.Drawing.Point(79, 42)
        Me.txt_empresa_inicial.MaxLength = 3
        Me.txt_empresa_inicial.Name = "txt_empresa_inicial"
        Me.txt_empresa_inicial.Size = New System.Drawing.Size(46, 20)
        Me.txt_empresa_inicial.TabIndex = 36
        Me.txt_empresa_inicial.Text = "001"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(7, 45)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(69, 13)
        Me.Label20.TabIndex = 43
        Me.Label20.Text = "Emp.Inicial"
        '
        'cmb_usuario
        '
        Me.cmb_usuario.Enabled = False
        Me.cmb_usuario.FormattingEnabled = True
        Me.cmb_usuario.Location = New System.Drawing.Point(660, 17)
        Me.cmb_usuario.Name = "cmb_usuario"
        Me.cmb_usuario.Size = New System.Drawing.Size(255, 21)
        Me.cmb_usuario.TabIndex = 40
        '
        'txt_usuario
        '
        Me.txt_usuario.Enabled = False
        Me.txt_usuario.Location = New System.Drawing.Point(570, 17)
        Me.txt_usuario.Name = "txt_usuario"
        Me.txt_usuario.Size = New System.Drawing.Size(84, 20)
        Me.txt_usuario.TabIndex = 39
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(517, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(50, 13)
        Me.Label21.TabIndex = 41
        Me.Label21.Text = "Usuário"
        '
        'cmb_status
        '
        Me.cmb_status.FormattingEnabled = True
        Me.cmb_status.Items.AddRange(New Object() {"", "Aberto", "Fechado", "Perdido", "Espera"})
        Me.cmb_status.Location = New System.Drawing.Point(391, 15)
        Me.cmb_status.Name = "cmb_status"
        Me.cmb_status.Size = New System.Drawing.Size(121, 21)
        Me.cmb_status.TabIndex = 35
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(346, 18)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(43, 13)
        Me.Label22.TabIndex = 37
        Me.Label22.Text = "Status"
        '
        'dt_data_final_atendimento
        '
        Me.dt_data_final_atendimento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final_atendimento.Location = New System.Drawing.Point(249, 14)
        Me.dt_data_final_atendimento.Name = "dt_data_final_atendimento"
        Me.dt_data_final_atendimento.Size = New System.Drawing.Size(95, 20)
        Me.dt_data_final_atendimento.TabIndex = 32
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(184, 18)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(62, 13)
        Me.Label23.TabIndex = 34
        Me.Label23.Text = "Data final"
        '
        'dt_data_inicial_atendimento
        '
        Me.dt_data_inicial_atendimento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial_atendimento.Location = New System.Drawing.Point(79, 14)
        Me.dt_data_inicial_atendimento.Name = "dt_data_inicial_atendimento"
        Me.dt_data_inicial_atendimento.Size = New System.Drawing.Size(99, 20)
        Me.dt_data_inicial_atendimento.TabIndex = 31
        '
        'dbg_atendimento
        '
        Me.dbg_atendimento.BackgroundColor = System.Drawing.Color.White
        Me.dbg_atendimento.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_atendimento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_atendimento.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cont, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.contato, Me.Marketing, Me.email, Me.bairro, Me.empreendimento, Me.cidade, Me.comochegou, Me.interesse, Me.descricao, Me.vendedor, Me.dataquepegou, Me.DataMedicao, Me.DataApresentacao, Me.perspectiva, Me.arquiteto, Me.situacao, Me.perdido, Me.motivoperdido, Me.Loja})
        Me.dbg_atendimento.Location = New System.Drawing.Point(3, 70)
        Me.dbg_atendimento.Name = "dbg_atendimento"
        Me.dbg_atendimento.RowHeadersVisible = False
        Me.dbg_atendimento.Size = New System.Drawing.Size(912, 417)
        Me.dbg_atendimento.TabIndex = 33
        '
        'cont
        '
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cont.DefaultCellStyle = DataGridViewCellStyle16
        Me.cont.FillWeight = 40.0!
        Me.cont.HeaderText = "Cont"
        Me.cont.Name = "cont"
        Me.cont.Visible = False
        Me.cont.Width = 40
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn2.FillWeight = 65.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Id.Atend."
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn3.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Dt.Emis."
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 70
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn4.FillWeight = 250.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 250
        '
        'contato
        '
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.contato.DefaultCellStyle = DataGridViewCellStyle20
        Me.contato.FillWeight = 250.0!
        Me.contato.HeaderText = "Bairro"
        Me.contato.Name = "contato"
        Me.contato.Width = 250
        '
        'Marketing
        '
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Marketing.DefaultCellStyle = DataGridViewCellStyle21
        Me.Marketing.HeaderText = "Marketing"
        Me.Marketing.Name = "Marketing"
        '
        'email
        '
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.email.DefaultCellStyle = DataGridViewCellStyle22
        Me.email.FillWeight = 200.0!
        Me.email.HeaderText = "Vendedor"
        Me.email.Name = "email"
        Me.email.Width = 200
        '
        'bairro
        '
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bairro.DefaultCellStyle = DataGridViewCellStyle23
        Me.bairro.FillWeight = 175.0!
        Me.bairro.HeaderText = "Telefone"
        Me.bairro.Name = "bairro"
        Me.bairro.Width = 175
        '
        'empreendimento
        '
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.empreendimento.DefaultCellStyle = DataGridViewCellStyle24
        Me.empreendimento.FillWeight = 250.0!
        Me.empreendimento.HeaderText = "Empreendimento"
        Me.empreendimento.Name = "empreendimento"
        Me.empreendimento.Width = 250
        '
        'cidade
        '
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cidade.DefaultCellStyle = DataGridViewCellStyle25
        Me.cidade.FillWeight = 175.0!
        Me.cidade.HeaderText = "Cidade"
        Me.cidade.Name = "cidade"
        Me.cidade.Width = 125
        '
        'comochegou
        '
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.comochegou.DefaultCellStyle = DataGridViewCellStyle26
        Me.comochegou.FillWeight = 175.0!
        Me.comochegou.HeaderText = "Telefone"
        Me.comochegou.Name = "comochegou"
        Me.comochegou.Width = 175
        '
        'interesse
        '
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.interesse.DefaultCellStyle = DataGridViewCellStyle27
        Me.interesse.HeaderText = "Interesse"
        Me.interesse.Name = "interesse"
        '
        'descricao
        '
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.descricao.DefaultCellStyle = DataGridViewCellStyle28
        Me.descricao.FillWeight = 175.0!
        Me.descricao.HeaderText = "Ambientes"
        Me.descricao.Name = "descricao"
        Me.descricao.Width = 175
        '
        'vendedor
        '
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.vendedor.DefaultCellStyle = DataGridViewCellStyle29
        Me.vendedor.FillWeight = 175.0!
        Me.vendedor.HeaderText = "Vendedor"
        Me.vendedor.Name = "vendedor"
        Me.vendedor.Width = 175
        '
        'dataquepegou
        '
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dataquepegou.DefaultCellStyle = DataGridViewCellStyle30
        Me.dataquepegou.FillWeight = 80.0!
        Me.dataquepegou.HeaderText = "Dt.Inicial"
        Me.dataquepegou.Name = "dataquepegou"
        Me.dataquepegou.Width = 80
        '
        'DataMedicao
        '
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataMedicao.DefaultCellStyle = DataGridViewCellStyle31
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
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.perspectiva.DefaultCellStyle = DataGridViewCellStyle32
        Me.perspectiva.FillWeight = 80.0!
        Me.perspectiva.HeaderText = "Perspectiva Invest."
        Me.perspectiva.Name = "perspectiva"
        Me.perspectiva.Width = 80
        '
        'arquiteto
        '
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.arquiteto.DefaultCellStyle = DataGridViewCellStyle33
        Me.arquiteto.FillWeight = 175.0!
        Me.arquiteto.HeaderText = "Arquiteto/Indicador"
        Me.arquiteto.Name = "arquiteto"
        Me.arquiteto.Width = 175
        '
        'situacao
        '
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.situacao.DefaultCellStyle = DataGridViewCellStyle34
        Me.situacao.HeaderText = "Situação"
        Me.situacao.Name = "situacao"
        Me.situacao.Width = 80
        '
        'perdido
        '
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.perdido.DefaultCellStyle = DataGridViewCellStyle35
        Me.perdido.HeaderText = "Perdido"
        Me.perdido.Name = "perdido"
        '
        'motivoperdido
        '
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.motivoperdido.DefaultCellStyle = DataGridViewCellStyle36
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
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(7, 18)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 13)
        Me.Label24.TabIndex = 30
        Me.Label24.Text = "Data Inicial"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label18)
        Me.TabPage4.Controls.Add(Me.dbg_produto_planejado)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(918, 574)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Compras"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.SlateGray
        Me.Label18.Location = New System.Drawing.Point(20, 12)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(246, 13)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "Móveis, eletros e acessórios para comprar"
        '
        'dbg_produto_planejado
        '
        Me.dbg_produto_planejado.BackgroundColor = System.Drawing.Color.White
        Me.dbg_produto_planejado.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_produto_planejado.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_produto_planejado.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataVenda, Me.DescricaoProduto, Me.QtdeVendida, Me.AutorizadoCompra, Me.IDINTERNO})
        Me.dbg_produto_planejado.Location = New System.Drawing.Point(17, 31)
        Me.dbg_produto_planejado.Name = "dbg_produto_planejado"
        Me.dbg_produto_planejado.RowHeadersVisible = False
        Me.dbg_produto_planejado.Size = New System.Drawing.Size(883, 456)
        Me.dbg_produto_planejado.TabIndex = 6
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn5.HeaderText = "Id.Venda"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataVenda
        '
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataVenda.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataVenda.HeaderText = "Dt.Venda"
        Me.DataVenda.Name = "DataVenda"
        '
        'DescricaoProduto
        '
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescricaoProduto.DefaultCellStyle = DataGridViewCellStyle39
        Me.DescricaoProduto.HeaderText = "Desc.Produto"
        Me.DescricaoProduto.Name = "DescricaoProduto"
        Me.DescricaoProduto.Width = 555
        '
        'QtdeVendida
        '
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QtdeVendida.DefaultCellStyle = DataGridViewCellStyle40
        Me.QtdeVendida.HeaderText = "Qtde"
        Me.QtdeVendida.Name = "QtdeVendida"
        Me.QtdeVendida.Width = 60
        '
        'AutorizadoCompra
        '
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutorizadoCompra.DefaultCellStyle = DataGridViewCellStyle41
        Me.AutorizadoCompra.HeaderText = "AU"
        Me.AutorizadoCompra.Name = "AutorizadoCompra"
        Me.AutorizadoCompra.Width = 60
        '
        'IDINTERNO
        '
        Me.IDINTERNO.HeaderText = "Id.Int."
        Me.IDINTERNO.Name = "IDINTERNO"
        Me.IDINTERNO.Visible = False
        '
        'frm_agenda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1344, 740)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frm_agenda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Compromissos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dbg_agenda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dbg_venda_a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_astec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.dbg_pesq_os, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.dbg_atendimento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.dbg_produto_planejado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
