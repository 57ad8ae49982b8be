<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_agenda_compra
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
        Me.dt_ultimo_contato = New System.Windows.Forms.DateTimePicker()
        Me.dt_now = New System.Windows.Forms.DateTimePicker()
        Me.bt_produto_comprado = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dbg_requisicao = New System.Windows.Forms.DataGridView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dbg_astec = New System.Windows.Forms.DataGridView()
        Me.dbg_produto_planejado = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.bt_lancar_valores = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.txt_id_venda = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Dt_Data_Inicial = New System.Windows.Forms.DateTimePicker()
        Me.Dt_Data_Final = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_Data_Final = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.dbg_aniversariante = New System.Windows.Forms.DataGridView()
        Me.bt_pesquisar_aniversariantes = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_mes = New System.Windows.Forms.TextBox()
        Me.txt_dia = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.dbg_vendas = New System.Windows.Forms.DataGridView()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.dt_data_venda = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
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
        Me.Nome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataNascimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Telefone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Celular = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Email = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataCadastro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDEmpresa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dbg_requisicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_astec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_produto_planejado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.dbg_aniversariante, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.dbg_vendas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dt_ultimo_contato
        '
        Me.dt_ultimo_contato.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_ultimo_contato.Location = New System.Drawing.Point(283, 0)
        Me.dt_ultimo_contato.Name = "dt_ultimo_contato"
        Me.dt_ultimo_contato.Size = New System.Drawing.Size(200, 20)
        Me.dt_ultimo_contato.TabIndex = 19
        Me.dt_ultimo_contato.Visible = False
        '
        'dt_now
        '
        Me.dt_now.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_now.Location = New System.Drawing.Point(56, 0)
        Me.dt_now.Name = "dt_now"
        Me.dt_now.Size = New System.Drawing.Size(200, 20)
        Me.dt_now.TabIndex = 18
        Me.dt_now.Visible = False
        '
        'bt_produto_comprado
        '
        Me.bt_produto_comprado.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_produto_comprado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_produto_comprado.ForeColor = System.Drawing.Color.White
        Me.bt_produto_comprado.Location = New System.Drawing.Point(1102, 457)
        Me.bt_produto_comprado.Name = "bt_produto_comprado"
        Me.bt_produto_comprado.Size = New System.Drawing.Size(198, 60)
        Me.bt_produto_comprado.TabIndex = 17
        Me.bt_produto_comprado.Text = "Produto comprado"
        Me.bt_produto_comprado.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SlateGray
        Me.Label6.Location = New System.Drawing.Point(24, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(202, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Requisição de compra de produto."
        '
        'dbg_requisicao
        '
        Me.dbg_requisicao.BackgroundColor = System.Drawing.Color.White
        Me.dbg_requisicao.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_requisicao.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_requisicao.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdInternoReq, Me.CodRequisicao, Me.IdVendaReq, Me.IdAmbienteReq, Me.QuantidadeReq, Me.DescriçãoReq, Me.ProdComprReq, Me.CausadorReq, Me.FornecedorRequisicao})
        Me.dbg_requisicao.Location = New System.Drawing.Point(22, 36)
        Me.dbg_requisicao.Name = "dbg_requisicao"
        Me.dbg_requisicao.RowHeadersVisible = False
        Me.dbg_requisicao.Size = New System.Drawing.Size(1277, 415)
        Me.dbg_requisicao.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SlateGray
        Me.Label5.Location = New System.Drawing.Point(57, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(246, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Móveis, eletros e acessórios para comprar"
        Me.Label5.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SlateGray
        Me.Label4.Location = New System.Drawing.Point(25, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(127, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Assistências emitidas"
        '
        'dbg_astec
        '
        Me.dbg_astec.BackgroundColor = System.Drawing.Color.White
        Me.dbg_astec.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dbg_astec.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_astec.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_astec.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CódAstec, Me.ClienteAstec, Me.EmisssaoAstec, Me.UsuarioAstec, Me.TelefoneOS, Me.MontadorAssistencia, Me.DefeitoAssistencia, Me.UltimoContato, Me.difdias, Me.TipoAstec})
        Me.dbg_astec.Location = New System.Drawing.Point(27, 34)
        Me.dbg_astec.Name = "dbg_astec"
        Me.dbg_astec.RowHeadersVisible = False
        Me.dbg_astec.Size = New System.Drawing.Size(1264, 463)
        Me.dbg_astec.TabIndex = 2
        '
        'dbg_produto_planejado
        '
        Me.dbg_produto_planejado.BackgroundColor = System.Drawing.Color.White
        Me.dbg_produto_planejado.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_produto_planejado.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_produto_planejado.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdVenda, Me.DataVenda, Me.DescricaoProduto, Me.QtdeVendida, Me.AutorizadoCompra, Me.IDINTERNO})
        Me.dbg_produto_planejado.Location = New System.Drawing.Point(54, 38)
        Me.dbg_produto_planejado.Name = "dbg_produto_planejado"
        Me.dbg_produto_planejado.RowHeadersVisible = False
        Me.dbg_produto_planejado.Size = New System.Drawing.Size(1216, 456)
        Me.dbg_produto_planejado.TabIndex = 1
        Me.dbg_produto_planejado.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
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
        Me.GroupBox1.Location = New System.Drawing.Point(7, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1331, 47)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        '
        'bt_lancar_valores
        '
        Me.bt_lancar_valores.BackColor = System.Drawing.Color.SlateGray
        Me.bt_lancar_valores.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_lancar_valores.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_lancar_valores.ForeColor = System.Drawing.Color.White
        Me.bt_lancar_valores.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_lancar_valores.Location = New System.Drawing.Point(948, 11)
        Me.bt_lancar_valores.Name = "bt_lancar_valores"
        Me.bt_lancar_valores.Size = New System.Drawing.Size(120, 27)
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
        Me.bt_sair.Location = New System.Drawing.Point(1200, 11)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(120, 27)
        Me.bt_sair.TabIndex = 31
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'txt_id_venda
        '
        Me.txt_id_venda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_venda.Location = New System.Drawing.Point(736, 15)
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
        Me.Button3.Location = New System.Drawing.Point(1074, 11)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(120, 27)
        Me.Button3.TabIndex = 35
        Me.Button3.Text = "2a. Via da Venda"
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SlateGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(527, 14)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(126, 24)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Filtrar"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.SlateGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(868, 14)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(28, 22)
        Me.Button2.TabIndex = 32
        Me.Button2.Text = "..."
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = False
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
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateGray
        Me.Label2.Location = New System.Drawing.Point(87, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Data Inicial"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateGray
        Me.Label1.Location = New System.Drawing.Point(660, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 16)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Id. Venda"
        '
        'lbl_Data_Final
        '
        Me.lbl_Data_Final.AutoSize = True
        Me.lbl_Data_Final.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Data_Final.ForeColor = System.Drawing.Color.SlateGray
        Me.lbl_Data_Final.Location = New System.Drawing.Point(291, 18)
        Me.lbl_Data_Final.Name = "lbl_Data_Final"
        Me.lbl_Data_Final.Size = New System.Drawing.Size(86, 16)
        Me.lbl_Data_Final.TabIndex = 3
        Me.lbl_Data_Final.Text = "Data Final"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(7, 66)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1331, 560)
        Me.TabControl1.TabIndex = 20
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.dbg_produto_planejado)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1323, 534)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Móveis, eletros e acessórios para comprar"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.dbg_astec)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1323, 534)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Assistências em Aberto"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.dbg_requisicao)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.bt_produto_comprado)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1323, 534)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Requisição de produtos para compra"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.dbg_aniversariante)
        Me.TabPage4.Controls.Add(Me.bt_pesquisar_aniversariantes)
        Me.TabPage4.Controls.Add(Me.Label7)
        Me.TabPage4.Controls.Add(Me.txt_mes)
        Me.TabPage4.Controls.Add(Me.txt_dia)
        Me.TabPage4.Controls.Add(Me.Label3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1323, 534)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Aniversariantes"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'dbg_aniversariante
        '
        Me.dbg_aniversariante.BackgroundColor = System.Drawing.Color.White
        Me.dbg_aniversariante.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_aniversariante.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_aniversariante.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Nome, Me.DataNascimento, Me.Telefone, Me.Celular, Me.Email, Me.DataCadastro})
        Me.dbg_aniversariante.Location = New System.Drawing.Point(16, 49)
        Me.dbg_aniversariante.Name = "dbg_aniversariante"
        Me.dbg_aniversariante.RowHeadersVisible = False
        Me.dbg_aniversariante.Size = New System.Drawing.Size(1287, 462)
        Me.dbg_aniversariante.TabIndex = 5
        '
        'bt_pesquisar_aniversariantes
        '
        Me.bt_pesquisar_aniversariantes.BackColor = System.Drawing.Color.SlateGray
        Me.bt_pesquisar_aniversariantes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar_aniversariantes.ForeColor = System.Drawing.Color.White
        Me.bt_pesquisar_aniversariantes.Location = New System.Drawing.Point(247, 13)
        Me.bt_pesquisar_aniversariantes.Name = "bt_pesquisar_aniversariantes"
        Me.bt_pesquisar_aniversariantes.Size = New System.Drawing.Size(75, 23)
        Me.bt_pesquisar_aniversariantes.TabIndex = 4
        Me.bt_pesquisar_aniversariantes.Text = "Pesquisar"
        Me.bt_pesquisar_aniversariantes.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(183, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(12, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "/"
        '
        'txt_mes
        '
        Me.txt_mes.Location = New System.Drawing.Point(196, 14)
        Me.txt_mes.MaxLength = 2
        Me.txt_mes.Name = "txt_mes"
        Me.txt_mes.Size = New System.Drawing.Size(45, 20)
        Me.txt_mes.TabIndex = 2
        '
        'txt_dia
        '
        Me.txt_dia.Location = New System.Drawing.Point(136, 14)
        Me.txt_dia.MaxLength = 2
        Me.txt_dia.Name = "txt_dia"
        Me.txt_dia.Size = New System.Drawing.Size(45, 20)
        Me.txt_dia.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Data de Aniversário"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Button5)
        Me.TabPage5.Controls.Add(Me.dbg_vendas)
        Me.TabPage5.Controls.Add(Me.Button4)
        Me.TabPage5.Controls.Add(Me.dt_data_venda)
        Me.TabPage5.Controls.Add(Me.Label8)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(1323, 534)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Vendas Efetuadas"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.SlateGray
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(251, 13)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(118, 23)
        Me.Button5.TabIndex = 7
        Me.Button5.Text = "2a. Via do Pedido"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'dbg_vendas
        '
        Me.dbg_vendas.BackgroundColor = System.Drawing.Color.White
        Me.dbg_vendas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_vendas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.IDEmpresa})
        Me.dbg_vendas.Location = New System.Drawing.Point(23, 54)
        Me.dbg_vendas.Name = "dbg_vendas"
        Me.dbg_vendas.RowHeadersVisible = False
        Me.dbg_vendas.Size = New System.Drawing.Size(1273, 462)
        Me.dbg_vendas.TabIndex = 6
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.SlateGray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(171, 13)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "Pesquisar"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'dt_data_venda
        '
        Me.dt_data_venda.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_venda.Location = New System.Drawing.Point(67, 15)
        Me.dt_data_venda.Name = "dt_data_venda"
        Me.dt_data_venda.Size = New System.Drawing.Size(98, 20)
        Me.dt_data_venda.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SlateGray
        Me.Label8.Location = New System.Drawing.Point(18, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Data"
        '
        'IdVenda
        '
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdVenda.DefaultCellStyle = DataGridViewCellStyle1
        Me.IdVenda.HeaderText = "Id.Venda"
        Me.IdVenda.Name = "IdVenda"
        '
        'DataVenda
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataVenda.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataVenda.HeaderText = "Dt.Venda"
        Me.DataVenda.Name = "DataVenda"
        '
        'DescricaoProduto
        '
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescricaoProduto.DefaultCellStyle = DataGridViewCellStyle3
        Me.DescricaoProduto.HeaderText = "Desc.Produto"
        Me.DescricaoProduto.Name = "DescricaoProduto"
        Me.DescricaoProduto.Width = 810
        '
        'QtdeVendida
        '
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QtdeVendida.DefaultCellStyle = DataGridViewCellStyle4
        Me.QtdeVendida.HeaderText = "Qtde"
        Me.QtdeVendida.Name = "QtdeVendida"
        Me.QtdeVendida.Width = 60
        '
        'AutorizadoCompra
        '
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutorizadoCompra.DefaultCellStyle = DataGridViewCellStyle5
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
        'CódAstec
        '
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CódAstec.DefaultCellStyle = DataGridViewCellStyle6
        Me.CódAstec.HeaderText = "Código"
        Me.CódAstec.Name = "CódAstec"
        Me.CódAstec.Width = 55
        '
        'ClienteAstec
        '
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClienteAstec.DefaultCellStyle = DataGridViewCellStyle7
        Me.ClienteAstec.HeaderText = "Cliente"
        Me.ClienteAstec.Name = "ClienteAstec"
        Me.ClienteAstec.Width = 338
        '
        'EmisssaoAstec
        '
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmisssaoAstec.DefaultCellStyle = DataGridViewCellStyle8
        Me.EmisssaoAstec.HeaderText = "Dt.Em."
        Me.EmisssaoAstec.Name = "EmisssaoAstec"
        Me.EmisssaoAstec.Width = 60
        '
        'UsuarioAstec
        '
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UsuarioAstec.DefaultCellStyle = DataGridViewCellStyle9
        Me.UsuarioAstec.HeaderText = "Usuário"
        Me.UsuarioAstec.Name = "UsuarioAstec"
        Me.UsuarioAstec.Width = 63
        '
        'TelefoneOS
        '
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TelefoneOS.DefaultCellStyle = DataGridViewCellStyle10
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
        Me.DefeitoAssistencia.Width = 390
        '
        'UltimoContato
        '
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltimoContato.DefaultCellStyle = DataGridViewCellStyle11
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
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdInternoReq.DefaultCellStyle = DataGridViewCellStyle12
        Me.IdInternoReq.HeaderText = "Id.Int."
        Me.IdInternoReq.Name = "IdInternoReq"
        Me.IdInternoReq.Width = 45
        '
        'CodRequisicao
        '
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodRequisicao.DefaultCellStyle = DataGridViewCellStyle13
        Me.CodRequisicao.HeaderText = "Id.Req."
        Me.CodRequisicao.Name = "CodRequisicao"
        Me.CodRequisicao.Width = 65
        '
        'IdVendaReq
        '
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdVendaReq.DefaultCellStyle = DataGridViewCellStyle14
        Me.IdVendaReq.HeaderText = "Id.Venda"
        Me.IdVendaReq.Name = "IdVendaReq"
        Me.IdVendaReq.Width = 65
        '
        'IdAmbienteReq
        '
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdAmbienteReq.DefaultCellStyle = DataGridViewCellStyle15
        Me.IdAmbienteReq.HeaderText = "Id.Amb."
        Me.IdAmbienteReq.Name = "IdAmbienteReq"
        Me.IdAmbienteReq.Width = 60
        '
        'QuantidadeReq
        '
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuantidadeReq.DefaultCellStyle = DataGridViewCellStyle16
        Me.QuantidadeReq.HeaderText = "Quant"
        Me.QuantidadeReq.Name = "QuantidadeReq"
        Me.QuantidadeReq.Width = 45
        '
        'DescriçãoReq
        '
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriçãoReq.DefaultCellStyle = DataGridViewCellStyle17
        Me.DescriçãoReq.HeaderText = "Descrição Produto"
        Me.DescriçãoReq.Name = "DescriçãoReq"
        Me.DescriçãoReq.Width = 392
        '
        'ProdComprReq
        '
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProdComprReq.DefaultCellStyle = DataGridViewCellStyle18
        Me.ProdComprReq.HeaderText = "Prod.Comp."
        Me.ProdComprReq.Name = "ProdComprReq"
        Me.ProdComprReq.Width = 65
        '
        'CausadorReq
        '
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CausadorReq.DefaultCellStyle = DataGridViewCellStyle19
        Me.CausadorReq.HeaderText = "Causador"
        Me.CausadorReq.Name = "CausadorReq"
        Me.CausadorReq.Width = 230
        '
        'FornecedorRequisicao
        '
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FornecedorRequisicao.DefaultCellStyle = DataGridViewCellStyle20
        Me.FornecedorRequisicao.HeaderText = "Fornecedor"
        Me.FornecedorRequisicao.Name = "FornecedorRequisicao"
        Me.FornecedorRequisicao.Width = 300
        '
        'Nome
        '
        Me.Nome.HeaderText = "Nome"
        Me.Nome.Name = "Nome"
        Me.Nome.Width = 488
        '
        'DataNascimento
        '
        Me.DataNascimento.HeaderText = "Data Nascimento"
        Me.DataNascimento.Name = "DataNascimento"
        Me.DataNascimento.Width = 120
        '
        'Telefone
        '
        Me.Telefone.HeaderText = "Telefone"
        Me.Telefone.Name = "Telefone"
        Me.Telefone.Width = 120
        '
        'Celular
        '
        Me.Celular.HeaderText = "Celular"
        Me.Celular.Name = "Celular"
        Me.Celular.Width = 120
        '
        'Email
        '
        Me.Email.HeaderText = "Email"
        Me.Email.Name = "Email"
        Me.Email.Width = 420
        '
        'DataCadastro
        '
        Me.DataCadastro.HeaderText = "Column1"
        Me.DataCadastro.Name = "DataCadastro"
        Me.DataCadastro.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Data Venda"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Id. Venda"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 443
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Telefone"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 140
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Celular"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 140
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Vendedor"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 342
        '
        'IDEmpresa
        '
        Me.IDEmpresa.HeaderText = "IdEmpresa"
        Me.IDEmpresa.Name = "IDEmpresa"
        Me.IDEmpresa.Visible = False
        '
        'frm_agenda_compra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1370, 662)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.dt_ultimo_contato)
        Me.Controls.Add(Me.dt_now)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frm_agenda_compra"
        Me.Text = "Agenda de Compras/Comercial"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dbg_requisicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_astec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_produto_planejado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.dbg_aniversariante, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.dbg_vendas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dt_ultimo_contato As DateTimePicker
    Friend WithEvents dt_now As DateTimePicker
    Friend WithEvents bt_produto_comprado As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents dbg_requisicao As DataGridView
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents dbg_astec As DataGridView
    Friend WithEvents dbg_produto_planejado As DataGridView
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents bt_lancar_valores As Button
    Friend WithEvents bt_sair As Button
    Friend WithEvents txt_id_venda As TextBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Dt_Data_Inicial As DateTimePicker
    Friend WithEvents Dt_Data_Final As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lbl_Data_Final As Label
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents dbg_aniversariante As DataGridView
    Friend WithEvents bt_pesquisar_aniversariantes As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents txt_mes As TextBox
    Friend WithEvents txt_dia As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents dbg_vendas As DataGridView
    Friend WithEvents Button4 As Button
    Friend WithEvents dt_data_venda As DateTimePicker
    Friend WithEvents Label8 As Label
    Friend WithEvents Button5 As Button
    Friend WithEvents IdInternoReq As DataGridViewTextBoxColumn
    Friend WithEvents CodRequisicao As DataGridViewTextBoxColumn
    Friend WithEvents IdVendaReq As DataGridViewTextBoxColumn
    Friend WithEvents IdAmbienteReq As DataGridViewTextBoxColumn
    Friend WithEvents QuantidadeReq As DataGridViewTextBoxColumn
    Friend WithEvents DescriçãoReq As DataGridViewTextBoxColumn
    Friend WithEvents ProdComprReq As DataGridViewTextBoxColumn
    Friend WithEvents CausadorReq As DataGridViewTextBoxColumn
    Friend WithEvents FornecedorRequisicao As DataGridViewTextBoxColumn
    Friend WithEvents CódAstec As DataGridViewTextBoxColumn
    Friend WithEvents ClienteAstec As DataGridViewTextBoxColumn
    Friend WithEvents EmisssaoAstec As DataGridViewTextBoxColumn
    Friend WithEvents UsuarioAstec As DataGridViewTextBoxColumn
    Friend WithEvents TelefoneOS As DataGridViewTextBoxColumn
    Friend WithEvents MontadorAssistencia As DataGridViewTextBoxColumn
    Friend WithEvents DefeitoAssistencia As DataGridViewTextBoxColumn
    Friend WithEvents UltimoContato As DataGridViewTextBoxColumn
    Friend WithEvents difdias As DataGridViewTextBoxColumn
    Friend WithEvents TipoAstec As DataGridViewTextBoxColumn
    Friend WithEvents IdVenda As DataGridViewTextBoxColumn
    Friend WithEvents DataVenda As DataGridViewTextBoxColumn
    Friend WithEvents DescricaoProduto As DataGridViewTextBoxColumn
    Friend WithEvents QtdeVendida As DataGridViewTextBoxColumn
    Friend WithEvents AutorizadoCompra As DataGridViewTextBoxColumn
    Friend WithEvents IDINTERNO As DataGridViewTextBoxColumn
    Friend WithEvents Nome As DataGridViewTextBoxColumn
    Friend WithEvents DataNascimento As DataGridViewTextBoxColumn
    Friend WithEvents Telefone As DataGridViewTextBoxColumn
    Friend WithEvents Celular As DataGridViewTextBoxColumn
    Friend WithEvents Email As DataGridViewTextBoxColumn
    Friend WithEvents DataCadastro As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents IDEmpresa As DataGridViewTextBoxColumn
End Class
