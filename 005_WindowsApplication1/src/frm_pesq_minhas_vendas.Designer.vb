<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_pesq_minhas_vendas
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_pesq_minhas_vendas))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dbg_venda_vendedor = New System.Windows.Forms.DataGridView()
        Me.dt_data_final = New System.Windows.Forms.DateTimePicker()
        Me.dt_data_inicial = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnl_outros = New System.Windows.Forms.Panel()
        Me.txt_Inf_Final = New System.Windows.Forms.TextBox()
        Me.txt_Inf_Inicial = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmb_pesquisar_por = New System.Windows.Forms.ComboBox()
        Me.pnl_data = New System.Windows.Forms.Panel()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.id_venda_vendedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nome_vendedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cliente_vendedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.data_venda_vendedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_liquido_vendedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Rct = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Assistencia = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Montador = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dbg_venda_vendedor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnl_outros.SuspendLayout()
        Me.pnl_data.SuspendLayout()
        Me.SuspendLayout()
        '
        'dbg_venda_vendedor
        '
        Me.dbg_venda_vendedor.BackgroundColor = System.Drawing.Color.White
        Me.dbg_venda_vendedor.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_venda_vendedor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_venda_vendedor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_venda_vendedor, Me.nome_vendedor, Me.cliente_vendedor, Me.data_venda_vendedor, Me.valor_liquido_vendedor, Me.Rct, Me.Assistencia, Me.Montador})
        Me.dbg_venda_vendedor.Location = New System.Drawing.Point(12, 94)
        Me.dbg_venda_vendedor.Name = "dbg_venda_vendedor"
        Me.dbg_venda_vendedor.RowHeadersVisible = False
        Me.dbg_venda_vendedor.Size = New System.Drawing.Size(1322, 519)
        Me.dbg_venda_vendedor.TabIndex = 1
        '
        'dt_data_final
        '
        Me.dt_data_final.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final.Location = New System.Drawing.Point(302, 17)
        Me.dt_data_final.Name = "dt_data_final"
        Me.dt_data_final.Size = New System.Drawing.Size(101, 21)
        Me.dt_data_final.TabIndex = 9
        '
        'dt_data_inicial
        '
        Me.dt_data_inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial.Location = New System.Drawing.Point(143, 18)
        Me.dt_data_inicial.Name = "dt_data_inicial"
        Me.dt_data_inicial.Size = New System.Drawing.Size(99, 21)
        Me.dt_data_inicial.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(255, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 15)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Final"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(55, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 15)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Data inicial"
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.SlateGray
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.ForeColor = System.Drawing.Color.White
        Me.Button18.Location = New System.Drawing.Point(646, 12)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(125, 45)
        Me.Button18.TabIndex = 6
        Me.Button18.Text = "Pesquisar"
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SlateGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(777, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(125, 45)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "Sair"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SlateGray
        Me.Panel1.Controls.Add(Me.pnl_outros)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.cmb_pesquisar_por)
        Me.Panel1.Controls.Add(Me.Button18)
        Me.Panel1.Controls.Add(Me.pnl_data)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1322, 67)
        Me.Panel1.TabIndex = 12
        '
        'pnl_outros
        '
        Me.pnl_outros.BackColor = System.Drawing.Color.SlateGray
        Me.pnl_outros.Controls.Add(Me.txt_Inf_Final)
        Me.pnl_outros.Controls.Add(Me.txt_Inf_Inicial)
        Me.pnl_outros.Controls.Add(Me.ComboBox1)
        Me.pnl_outros.Controls.Add(Me.Label1)
        Me.pnl_outros.Controls.Add(Me.Label2)
        Me.pnl_outros.Location = New System.Drawing.Point(163, 6)
        Me.pnl_outros.Name = "pnl_outros"
        Me.pnl_outros.Size = New System.Drawing.Size(474, 57)
        Me.pnl_outros.TabIndex = 14
        '
        'txt_Inf_Final
        '
        Me.txt_Inf_Final.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Inf_Final.Location = New System.Drawing.Point(327, 17)
        Me.txt_Inf_Final.Name = "txt_Inf_Final"
        Me.txt_Inf_Final.Size = New System.Drawing.Size(97, 21)
        Me.txt_Inf_Final.TabIndex = 14
        '
        'txt_Inf_Inicial
        '
        Me.txt_Inf_Inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Inf_Inicial.Location = New System.Drawing.Point(128, 18)
        Me.txt_Inf_Inicial.Name = "txt_Inf_Inicial"
        Me.txt_Inf_Inicial.Size = New System.Drawing.Size(97, 21)
        Me.txt_Inf_Inicial.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(34, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 15)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Nome Inicial"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(235, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 15)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Nome Final"
        '
        'cmb_pesquisar_por
        '
        Me.cmb_pesquisar_por.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_pesquisar_por.FormattingEnabled = True
        Me.cmb_pesquisar_por.Items.AddRange(New Object() {"Data", "Nome", "Código"})
        Me.cmb_pesquisar_por.Location = New System.Drawing.Point(19, 20)
        Me.cmb_pesquisar_por.Name = "cmb_pesquisar_por"
        Me.cmb_pesquisar_por.Size = New System.Drawing.Size(130, 23)
        Me.cmb_pesquisar_por.TabIndex = 0
        Me.cmb_pesquisar_por.Text = "Pesquisar por:"
        '
        'pnl_data
        '
        Me.pnl_data.Controls.Add(Me.Label3)
        Me.pnl_data.Controls.Add(Me.Label4)
        Me.pnl_data.Controls.Add(Me.dt_data_inicial)
        Me.pnl_data.Controls.Add(Me.dt_data_final)
        Me.pnl_data.Location = New System.Drawing.Point(166, 5)
        Me.pnl_data.Name = "pnl_data"
        Me.pnl_data.Size = New System.Drawing.Size(474, 57)
        Me.pnl_data.TabIndex = 13
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = "AT"
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.bt_circ_vermelho
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewImageColumn1.Width = 25
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "bt_circ_vermelho.jpg")
        Me.ImageList1.Images.SetKeyName(1, "bt_circ_branco.jpg")
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Data", "Nome", "Código"})
        Me.ComboBox1.Location = New System.Drawing.Point(-147, 19)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(130, 24)
        Me.ComboBox1.TabIndex = 0
        Me.ComboBox1.Text = "Pesquisar por:"
        '
        'id_venda_vendedor
        '
        Me.id_venda_vendedor.HeaderText = "ID.Venda"
        Me.id_venda_vendedor.Name = "id_venda_vendedor"
        '
        'nome_vendedor
        '
        Me.nome_vendedor.HeaderText = "Vendedor"
        Me.nome_vendedor.Name = "nome_vendedor"
        Me.nome_vendedor.Width = 250
        '
        'cliente_vendedor
        '
        Me.cliente_vendedor.HeaderText = "Cliente"
        Me.cliente_vendedor.Name = "cliente_vendedor"
        Me.cliente_vendedor.Width = 415
        '
        'data_venda_vendedor
        '
        Me.data_venda_vendedor.HeaderText = "Data Entrega"
        Me.data_venda_vendedor.Name = "data_venda_vendedor"
        '
        'valor_liquido_vendedor
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.valor_liquido_vendedor.DefaultCellStyle = DataGridViewCellStyle1
        Me.valor_liquido_vendedor.HeaderText = "Vlr.Liquido"
        Me.valor_liquido_vendedor.Name = "valor_liquido_vendedor"
        Me.valor_liquido_vendedor.Width = 125
        '
        'Rct
        '
        Me.Rct.HeaderText = "Rct"
        Me.Rct.Name = "Rct"
        Me.Rct.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Rct.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Rct.Width = 25
        '
        'Assistencia
        '
        Me.Assistencia.HeaderText = "AT"
        Me.Assistencia.Name = "Assistencia"
        Me.Assistencia.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Assistencia.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Assistencia.Width = 25
        '
        'Montador
        '
        Me.Montador.HeaderText = "Montador"
        Me.Montador.Name = "Montador"
        Me.Montador.Width = 275
        '
        'frm_pesq_minhas_vendas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1346, 623)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dbg_venda_vendedor)
        Me.Name = "frm_pesq_minhas_vendas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Minhas Vendas"
        CType(Me.dbg_venda_vendedor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.pnl_outros.ResumeLayout(False)
        Me.pnl_outros.PerformLayout()
        Me.pnl_data.ResumeLayout(False)
        Me.pnl_data.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dbg_venda_vendedor As System.Windows.Forms.DataGridView
    Friend WithEvents dt_data_final As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_data_inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnl_outros As System.Windows.Forms.Panel
    Friend WithEvents txt_Inf_Final As System.Windows.Forms.TextBox
    Friend WithEvents txt_Inf_Inicial As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb_pesquisar_por As System.Windows.Forms.ComboBox
    Friend WithEvents pnl_data As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents id_venda_vendedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nome_vendedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cliente_vendedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents data_venda_vendedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents valor_liquido_vendedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rct As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Assistencia As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Montador As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
