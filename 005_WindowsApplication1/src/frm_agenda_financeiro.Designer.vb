<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_agenda_financeiro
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Dt_Data_Inicial = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.bt_lancar_valores = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.txt_id_venda = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Dt_Data_Final = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_Data_Final = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dbg_astec = New System.Windows.Forms.DataGridView()
        Me.dbg_agenda = New System.Windows.Forms.DataGridView()
        Me.dbg_produto_planejado = New System.Windows.Forms.DataGridView()
        Me.dbg_requisicao = New System.Windows.Forms.DataGridView()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.bt_produto_comprado = New System.Windows.Forms.Button()
        Me.dt_now = New System.Windows.Forms.DateTimePicker()
        Me.dt_ultimo_contato = New System.Windows.Forms.DateTimePicker()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.atendimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Idparcela = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdFornecedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdVenda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataVenda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescricaoProduto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtdeVendida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AutorizadoCompra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDINTERNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CódAstec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClienteAstec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmisssaoAstec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UsuarioAstec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TelefoneOS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MontadorAssistencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DefeitoAssistencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UltimoContato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.difdias = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoAstec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdInternoReq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodRequisicao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdVendaReq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdAmbienteReq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantidadeReq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriçãoReq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProdComprReq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CausadorReq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FornecedorRequisicao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dbg_astec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_agenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_produto_planejado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_requisicao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SlateGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(512, 13)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(93, 24)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Filtrar"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Dt_Data_Inicial
        '
        Me.Dt_Data_Inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dt_Data_Inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dt_Data_Inicial.Location = New System.Drawing.Point(175, 14)
        Me.Dt_Data_Inicial.Name = "Dt_Data_Inicial"
        Me.Dt_Data_Inicial.Size = New System.Drawing.Size(99, 24)
        Me.Dt_Data_Inicial.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.bt_lancar_valores)
        Me.GroupBox1.Controls.Add(Me.bt_sair)
        Me.GroupBox1.Controls.Add(Me.txt_id_venda)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Dt_Data_Inicial)
        Me.GroupBox1.Controls.Add(Me.Dt_Data_Final)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lbl_Data_Final)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1331, 47)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.SlateGray
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(964, 12)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(116, 27)
        Me.Button6.TabIndex = 37
        Me.Button6.Text = "Cobrança"
        Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button6.UseVisualStyleBackColor = False
        '
        'bt_lancar_valores
        '
        Me.bt_lancar_valores.BackColor = System.Drawing.Color.SlateGray
        Me.bt_lancar_valores.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_lancar_valores.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_lancar_valores.ForeColor = System.Drawing.Color.White
        Me.bt_lancar_valores.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_lancar_valores.Location = New System.Drawing.Point(845, 12)
        Me.bt_lancar_valores.Name = "bt_lancar_valores"
        Me.bt_lancar_valores.Size = New System.Drawing.Size(116, 27)
        Me.bt_lancar_valores.TabIndex = 36
        Me.bt_lancar_valores.Text = "Lançar Valores"
        Me.bt_lancar_valores.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_lancar_valores.UseVisualStyleBackColor = False
        Me.bt_lancar_valores.Visible = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(1203, 12)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(116, 27)
        Me.bt_sair.TabIndex = 31
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'txt_id_venda
        '
        Me.txt_id_venda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_venda.Location = New System.Drawing.Point(679, 16)
        Me.txt_id_venda.Name = "txt_id_venda"
        Me.txt_id_venda.Size = New System.Drawing.Size(126, 20)
        Me.txt_id_venda.TabIndex = 34
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.SlateGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(1083, 12)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(116, 27)
        Me.Button3.TabIndex = 35
        Me.Button3.Text = "2a. Via da Venda"
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.SlateGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(811, 15)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(28, 22)
        Me.Button2.TabIndex = 32
        Me.Button2.Text = "..."
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Dt_Data_Final
        '
        Me.Dt_Data_Final.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dt_Data_Final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dt_Data_Final.Location = New System.Drawing.Point(379, 14)
        Me.Dt_Data_Final.Name = "Dt_Data_Final"
        Me.Dt_Data_Final.Size = New System.Drawing.Size(127, 24)
        Me.Dt_Data_Final.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateGray
        Me.Label2.Location = New System.Drawing.Point(90, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Data Inicial"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(611, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Id. Venda"
        '
        'lbl_Data_Final
        '
        Me.lbl_Data_Final.AutoSize = True
        Me.lbl_Data_Final.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Data_Final.ForeColor = System.Drawing.Color.SlateGray
        Me.lbl_Data_Final.Location = New System.Drawing.Point(294, 16)
        Me.lbl_Data_Final.Name = "lbl_Data_Final"
        Me.lbl_Data_Final.Size = New System.Drawing.Size(80, 15)
        Me.lbl_Data_Final.TabIndex = 3
        Me.lbl_Data_Final.Text = "Data Inicial"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.dbg_astec)
        Me.GroupBox3.Controls.Add(Me.dbg_agenda)
        Me.GroupBox3.Controls.Add(Me.dbg_produto_planejado)
        Me.GroupBox3.Location = New System.Drawing.Point(11, 64)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1331, 343)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SlateGray
        Me.Label5.Location = New System.Drawing.Point(74, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(279, 15)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Móveis, eletros e acessórios para comprar"
        Me.Label5.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SlateGray
        Me.Label4.Location = New System.Drawing.Point(409, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(145, 15)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Assistências emitidas"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateGray
        Me.Label3.Location = New System.Drawing.Point(7, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 15)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Contas a Pagar"
        '
        'dbg_astec
        '
        Me.dbg_astec.BackgroundColor = System.Drawing.Color.White
        Me.dbg_astec.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dbg_astec.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_astec.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_astec.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CódAstec, Me.ClienteAstec, Me.EmisssaoAstec, Me.UsuarioAstec, Me.TelefoneOS, Me.MontadorAssistencia, Me.DefeitoAssistencia, Me.UltimoContato, Me.difdias, Me.TipoAstec})
        Me.dbg_astec.Location = New System.Drawing.Point(409, 31)
        Me.dbg_astec.Name = "dbg_astec"
        Me.dbg_astec.RowHeadersVisible = False
        Me.dbg_astec.Size = New System.Drawing.Size(911, 301)
        Me.dbg_astec.TabIndex = 2
        '
        'dbg_agenda
        '
        Me.dbg_agenda.BackgroundColor = System.Drawing.Color.White
        Me.dbg_agenda.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dbg_agenda.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_agenda.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_agenda.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.atendimento, Me.cliente, Me.data, Me.status, Me.Idparcela, Me.IdFornecedor})
        Me.dbg_agenda.Location = New System.Drawing.Point(1, 26)
        Me.dbg_agenda.Name = "dbg_agenda"
        Me.dbg_agenda.RowHeadersVisible = False
        Me.dbg_agenda.Size = New System.Drawing.Size(402, 301)
        Me.dbg_agenda.TabIndex = 0
        '
        'dbg_produto_planejado
        '
        Me.dbg_produto_planejado.BackgroundColor = System.Drawing.Color.White
        Me.dbg_produto_planejado.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_produto_planejado.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_produto_planejado.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdVenda, Me.DataVenda, Me.DescricaoProduto, Me.QtdeVendida, Me.AutorizadoCompra, Me.IDINTERNO})
        Me.dbg_produto_planejado.Location = New System.Drawing.Point(4, 31)
        Me.dbg_produto_planejado.Name = "dbg_produto_planejado"
        Me.dbg_produto_planejado.RowHeadersVisible = False
        Me.dbg_produto_planejado.Size = New System.Drawing.Size(418, 301)
        Me.dbg_produto_planejado.TabIndex = 1
        Me.dbg_produto_planejado.Visible = False
        '
        'dbg_requisicao
        '
        Me.dbg_requisicao.BackgroundColor = System.Drawing.Color.White
        Me.dbg_requisicao.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dbg_requisicao.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_requisicao.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_requisicao.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdInternoReq, Me.CodRequisicao, Me.IdVendaReq, Me.IdAmbienteReq, Me.QuantidadeReq, Me.DescriçãoReq, Me.ProdComprReq, Me.CausadorReq, Me.FornecedorRequisicao})
        Me.dbg_requisicao.Location = New System.Drawing.Point(14, 431)
        Me.dbg_requisicao.Name = "dbg_requisicao"
        Me.dbg_requisicao.RowHeadersVisible = False
        Me.dbg_requisicao.Size = New System.Drawing.Size(1203, 203)
        Me.dbg_requisicao.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SlateGray
        Me.Label6.Location = New System.Drawing.Point(14, 412)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(228, 15)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Requisição de compra de produto."
        '
        'bt_produto_comprado
        '
        Me.bt_produto_comprado.BackColor = System.Drawing.Color.SlateGray
        Me.bt_produto_comprado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_produto_comprado.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_produto_comprado.ForeColor = System.Drawing.Color.White
        Me.bt_produto_comprado.Location = New System.Drawing.Point(1223, 477)
        Me.bt_produto_comprado.Name = "bt_produto_comprado"
        Me.bt_produto_comprado.Size = New System.Drawing.Size(119, 45)
        Me.bt_produto_comprado.TabIndex = 10
        Me.bt_produto_comprado.Text = "Produto comprado"
        Me.bt_produto_comprado.UseVisualStyleBackColor = False
        '
        'dt_now
        '
        Me.dt_now.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_now.Location = New System.Drawing.Point(63, 53)
        Me.dt_now.Name = "dt_now"
        Me.dt_now.Size = New System.Drawing.Size(200, 20)
        Me.dt_now.TabIndex = 11
        Me.dt_now.Visible = False
        '
        'dt_ultimo_contato
        '
        Me.dt_ultimo_contato.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_ultimo_contato.Location = New System.Drawing.Point(269, 53)
        Me.dt_ultimo_contato.Name = "dt_ultimo_contato"
        Me.dt_ultimo_contato.Size = New System.Drawing.Size(200, 20)
        Me.dt_ultimo_contato.TabIndex = 12
        Me.dt_ultimo_contato.Visible = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.SlateGray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(1223, 524)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(119, 45)
        Me.Button4.TabIndex = 13
        Me.Button4.Text = "Verificar Montagens"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.SlateGray
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(1223, 571)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(119, 45)
        Me.Button5.TabIndex = 14
        Me.Button5.Text = "Informar Depósito"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.SlateGray
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.Location = New System.Drawing.Point(1223, 431)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(119, 45)
        Me.Button7.TabIndex = 15
        Me.Button7.Text = "Emissão de Boletos"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'atendimento
        '
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.atendimento.DefaultCellStyle = DataGridViewCellStyle1
        Me.atendimento.HeaderText = "Cód."
        Me.atendimento.Name = "atendimento"
        Me.atendimento.Width = 50
        '
        'cliente
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cliente.DefaultCellStyle = DataGridViewCellStyle2
        Me.cliente.HeaderText = "Fornecedor"
        Me.cliente.Name = "cliente"
        Me.cliente.Width = 210
        '
        'data
        '
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.data.DefaultCellStyle = DataGridViewCellStyle3
        Me.data.HeaderText = "Data"
        Me.data.Name = "data"
        Me.data.Width = 70
        '
        'status
        '
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.status.DefaultCellStyle = DataGridViewCellStyle4
        Me.status.HeaderText = "Valor"
        Me.status.Name = "status"
        Me.status.Width = 62
        '
        'Idparcela
        '
        Me.Idparcela.HeaderText = "IdParc"
        Me.Idparcela.Name = "Idparcela"
        Me.Idparcela.Visible = False
        '
        'IdFornecedor
        '
        Me.IdFornecedor.HeaderText = "IDFornecedor"
        Me.IdFornecedor.Name = "IdFornecedor"
        Me.IdFornecedor.Visible = False
        '
        'IdVenda
        '
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdVenda.DefaultCellStyle = DataGridViewCellStyle5
        Me.IdVenda.HeaderText = "Id.Venda"
        Me.IdVenda.Name = "IdVenda"
        Me.IdVenda.Width = 60
        '
        'DataVenda
        '
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataVenda.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataVenda.HeaderText = "Dt.Venda"
        Me.DataVenda.Name = "DataVenda"
        Me.DataVenda.Width = 60
        '
        'DescricaoProduto
        '
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescricaoProduto.DefaultCellStyle = DataGridViewCellStyle7
        Me.DescricaoProduto.HeaderText = "Desc.Produto"
        Me.DescricaoProduto.Name = "DescricaoProduto"
        Me.DescricaoProduto.Width = 220
        '
        'QtdeVendida
        '
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QtdeVendida.DefaultCellStyle = DataGridViewCellStyle8
        Me.QtdeVendida.HeaderText = "Qtde"
        Me.QtdeVendida.Name = "QtdeVendida"
        Me.QtdeVendida.Width = 40
        '
        'AutorizadoCompra
        '
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutorizadoCompra.DefaultCellStyle = DataGridViewCellStyle9
        Me.AutorizadoCompra.HeaderText = "AU"
        Me.AutorizadoCompra.Name = "AutorizadoCompra"
        Me.AutorizadoCompra.Width = 30
        '
        'IDINTERNO
        '
        Me.IDINTERNO.HeaderText = "Id.Int."
        Me.IDINTERNO.Name = "IDINTERNO"
        Me.IDINTERNO.Visible = False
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
        Me.ClienteAstec.Width = 205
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
        'TelefoneOS
        '
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TelefoneOS.DefaultCellStyle = DataGridViewCellStyle14
        Me.TelefoneOS.HeaderText = "Telefone"
        Me.TelefoneOS.Name = "TelefoneOS"
        '
        'MontadorAssistencia
        '
        Me.MontadorAssistencia.HeaderText = "Montador"
        Me.MontadorAssistencia.Name = "MontadorAssistencia"
        Me.MontadorAssistencia.Width = 150
        '
        'DefeitoAssistencia
        '
        Me.DefeitoAssistencia.HeaderText = "Defeito"
        Me.DefeitoAssistencia.Name = "DefeitoAssistencia"
        Me.DefeitoAssistencia.Width = 275
        '
        'UltimoContato
        '
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltimoContato.DefaultCellStyle = DataGridViewCellStyle15
        Me.UltimoContato.HeaderText = "Ult.Contato"
        Me.UltimoContato.Name = "UltimoContato"
        '
        'difdias
        '
        Me.difdias.HeaderText = "difdias"
        Me.difdias.Name = "difdias"
        Me.difdias.Visible = False
        '
        'TipoAstec
        '
        Me.TipoAstec.HeaderText = "TipoAstec"
        Me.TipoAstec.Name = "TipoAstec"
        Me.TipoAstec.Visible = False
        '
        'IdInternoReq
        '
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdInternoReq.DefaultCellStyle = DataGridViewCellStyle16
        Me.IdInternoReq.HeaderText = "Id.Int."
        Me.IdInternoReq.Name = "IdInternoReq"
        Me.IdInternoReq.Width = 45
        '
        'CodRequisicao
        '
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodRequisicao.DefaultCellStyle = DataGridViewCellStyle17
        Me.CodRequisicao.HeaderText = "Id.Req."
        Me.CodRequisicao.Name = "CodRequisicao"
        Me.CodRequisicao.Width = 65
        '
        'IdVendaReq
        '
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdVendaReq.DefaultCellStyle = DataGridViewCellStyle18
        Me.IdVendaReq.HeaderText = "Id.Venda"
        Me.IdVendaReq.Name = "IdVendaReq"
        Me.IdVendaReq.Width = 65
        '
        'IdAmbienteReq
        '
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdAmbienteReq.DefaultCellStyle = DataGridViewCellStyle19
        Me.IdAmbienteReq.HeaderText = "Id.Amb."
        Me.IdAmbienteReq.Name = "IdAmbienteReq"
        Me.IdAmbienteReq.Width = 60
        '
        'QuantidadeReq
        '
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuantidadeReq.DefaultCellStyle = DataGridViewCellStyle20
        Me.QuantidadeReq.HeaderText = "Quant"
        Me.QuantidadeReq.Name = "QuantidadeReq"
        Me.QuantidadeReq.Width = 45
        '
        'DescriçãoReq
        '
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriçãoReq.DefaultCellStyle = DataGridViewCellStyle21
        Me.DescriçãoReq.HeaderText = "Descrição Produto"
        Me.DescriçãoReq.Name = "DescriçãoReq"
        Me.DescriçãoReq.Width = 388
        '
        'ProdComprReq
        '
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProdComprReq.DefaultCellStyle = DataGridViewCellStyle22
        Me.ProdComprReq.HeaderText = "Prod.Comp."
        Me.ProdComprReq.Name = "ProdComprReq"
        Me.ProdComprReq.Width = 55
        '
        'CausadorReq
        '
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CausadorReq.DefaultCellStyle = DataGridViewCellStyle23
        Me.CausadorReq.HeaderText = "Causador"
        Me.CausadorReq.Name = "CausadorReq"
        Me.CausadorReq.Width = 230
        '
        'FornecedorRequisicao
        '
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FornecedorRequisicao.DefaultCellStyle = DataGridViewCellStyle24
        Me.FornecedorRequisicao.HeaderText = "Fornecedor"
        Me.FornecedorRequisicao.Name = "FornecedorRequisicao"
        Me.FornecedorRequisicao.Width = 230
        '
        'frm_agenda_financeiro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1361, 750)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.dt_ultimo_contato)
        Me.Controls.Add(Me.dt_now)
        Me.Controls.Add(Me.bt_produto_comprado)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.dbg_requisicao)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frm_agenda_financeiro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Agenda Financeiro"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.dbg_astec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_agenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_produto_planejado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_requisicao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Dt_Data_Inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Dt_Data_Final As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Data_Final As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents dbg_agenda As System.Windows.Forms.DataGridView
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_id_venda As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents dbg_produto_planejado As System.Windows.Forms.DataGridView
    Friend WithEvents dbg_astec As System.Windows.Forms.DataGridView
    Friend WithEvents dbg_requisicao As System.Windows.Forms.DataGridView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents bt_produto_comprado As System.Windows.Forms.Button
    Friend WithEvents dt_now As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_ultimo_contato As System.Windows.Forms.DateTimePicker
    Friend WithEvents bt_lancar_valores As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents CódAstec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClienteAstec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmisssaoAstec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UsuarioAstec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TelefoneOS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MontadorAssistencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DefeitoAssistencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UltimoContato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents difdias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoAstec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents atendimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents data As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Idparcela As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdFornecedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdVenda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataVenda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescricaoProduto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QtdeVendida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AutorizadoCompra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDINTERNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdInternoReq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodRequisicao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdVendaReq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdAmbienteReq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuantidadeReq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriçãoReq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProdComprReq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CausadorReq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FornecedorRequisicao As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
