<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_comparativo_venda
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txt_total_p2 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dbg_p2 = New System.Windows.Forms.DataGridView()
        Me.data_p2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.venda_p2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.custo_p2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.qtde_venda_p2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txt_vendedor_final_p2 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_vendedor_inicial_p2 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dt_data_final_p2 = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.dt_data_inicial_p2 = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txt_total_p1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dbg_p1 = New System.Windows.Forms.DataGridView()
        Me.data_p1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_p1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.custo_p1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.qtde_venda_p1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txt_vendedor_final_p1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_vendedor_inicial_p1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dt_data_final_p1 = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dt_data_inicial_p1 = New System.Windows.Forms.DateTimePicker()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.dbg_p2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dbg_p1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Location = New System.Drawing.Point(156, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(993, 542)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Controls.Add(Me.txt_total_p2)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.dbg_p2)
        Me.GroupBox4.Controls.Add(Me.txt_vendedor_final_p2)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.txt_vendedor_inicial_p2)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.dt_data_final_p2)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.dt_data_inicial_p2)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Red
        Me.GroupBox4.Location = New System.Drawing.Point(499, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(484, 511)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "2. Periodo"
        '
        'txt_total_p2
        '
        Me.txt_total_p2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_total_p2.Location = New System.Drawing.Point(377, 483)
        Me.txt_total_p2.Name = "txt_total_p2"
        Me.txt_total_p2.Size = New System.Drawing.Size(100, 20)
        Me.txt_total_p2.TabIndex = 24
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(269, 486)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(102, 13)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "Total do período"
        '
        'dbg_p2
        '
        Me.dbg_p2.BackgroundColor = System.Drawing.Color.White
        Me.dbg_p2.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_p2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_p2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.data_p2, Me.venda_p2, Me.custo_p2, Me.qtde_venda_p2})
        Me.dbg_p2.Location = New System.Drawing.Point(10, 74)
        Me.dbg_p2.Name = "dbg_p2"
        Me.dbg_p2.Size = New System.Drawing.Size(467, 403)
        Me.dbg_p2.TabIndex = 21
        '
        'data_p2
        '
        Me.data_p2.HeaderText = "Data"
        Me.data_p2.Name = "data_p2"
        '
        'venda_p2
        '
        Me.venda_p2.HeaderText = "Valor Venda"
        Me.venda_p2.Name = "venda_p2"
        Me.venda_p2.Width = 116
        '
        'custo_p2
        '
        Me.custo_p2.HeaderText = "Custo Total"
        Me.custo_p2.Name = "custo_p2"
        Me.custo_p2.Width = 116
        '
        'qtde_venda_p2
        '
        Me.qtde_venda_p2.HeaderText = "Qtde.Venda"
        Me.qtde_venda_p2.Name = "qtde_venda_p2"
        '
        'txt_vendedor_final_p2
        '
        Me.txt_vendedor_final_p2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_vendedor_final_p2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_vendedor_final_p2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_vendedor_final_p2.Location = New System.Drawing.Point(354, 45)
        Me.txt_vendedor_final_p2.Name = "txt_vendedor_final_p2"
        Me.txt_vendedor_final_p2.Size = New System.Drawing.Size(124, 20)
        Me.txt_vendedor_final_p2.TabIndex = 20
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(264, 45)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 13)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Vendedor final"
        '
        'txt_vendedor_inicial_p2
        '
        Me.txt_vendedor_inicial_p2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_vendedor_inicial_p2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_vendedor_inicial_p2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_vendedor_inicial_p2.Location = New System.Drawing.Point(104, 45)
        Me.txt_vendedor_inicial_p2.Name = "txt_vendedor_inicial_p2"
        Me.txt_vendedor_inicial_p2.Size = New System.Drawing.Size(124, 20)
        Me.txt_vendedor_inicial_p2.TabIndex = 18
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 45)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(98, 13)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Vendedor inicial"
        '
        'dt_data_final_p2
        '
        Me.dt_data_final_p2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_final_p2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final_p2.Location = New System.Drawing.Point(354, 17)
        Me.dt_data_final_p2.Name = "dt_data_final_p2"
        Me.dt_data_final_p2.Size = New System.Drawing.Size(124, 20)
        Me.dt_data_final_p2.TabIndex = 16
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(264, 17)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 13)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Data final"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 13)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Data inicial"
        '
        'dt_data_inicial_p2
        '
        Me.dt_data_inicial_p2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_inicial_p2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial_p2.Location = New System.Drawing.Point(104, 17)
        Me.dt_data_inicial_p2.Name = "dt_data_inicial_p2"
        Me.dt_data_inicial_p2.Size = New System.Drawing.Size(124, 20)
        Me.dt_data_inicial_p2.TabIndex = 13
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.txt_total_p1)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.dbg_p1)
        Me.GroupBox3.Controls.Add(Me.txt_vendedor_final_p1)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.txt_vendedor_inicial_p1)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.dt_data_final_p1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.dt_data_inicial_p1)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(9, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(484, 511)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "1. Período"
        '
        'txt_total_p1
        '
        Me.txt_total_p1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_total_p1.Location = New System.Drawing.Point(376, 483)
        Me.txt_total_p1.Name = "txt_total_p1"
        Me.txt_total_p1.Size = New System.Drawing.Size(100, 20)
        Me.txt_total_p1.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(268, 485)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Total do período"
        '
        'dbg_p1
        '
        Me.dbg_p1.BackgroundColor = System.Drawing.Color.White
        Me.dbg_p1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_p1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_p1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.data_p1, Me.valor_p1, Me.custo_p1, Me.qtde_venda_p1})
        Me.dbg_p1.Location = New System.Drawing.Point(9, 72)
        Me.dbg_p1.Name = "dbg_p1"
        Me.dbg_p1.Size = New System.Drawing.Size(467, 405)
        Me.dbg_p1.TabIndex = 8
        '
        'data_p1
        '
        Me.data_p1.HeaderText = "Data"
        Me.data_p1.Name = "data_p1"
        '
        'valor_p1
        '
        Me.valor_p1.HeaderText = "Valor Venda"
        Me.valor_p1.Name = "valor_p1"
        Me.valor_p1.Width = 116
        '
        'custo_p1
        '
        Me.custo_p1.HeaderText = "Custo Total"
        Me.custo_p1.Name = "custo_p1"
        Me.custo_p1.Width = 116
        '
        'qtde_venda_p1
        '
        Me.qtde_venda_p1.HeaderText = "Qtde.Venda"
        Me.qtde_venda_p1.Name = "qtde_venda_p1"
        '
        'txt_vendedor_final_p1
        '
        Me.txt_vendedor_final_p1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_vendedor_final_p1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_vendedor_final_p1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_vendedor_final_p1.Location = New System.Drawing.Point(354, 47)
        Me.txt_vendedor_final_p1.Name = "txt_vendedor_final_p1"
        Me.txt_vendedor_final_p1.Size = New System.Drawing.Size(124, 20)
        Me.txt_vendedor_final_p1.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(264, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Vendedor final"
        '
        'txt_vendedor_inicial_p1
        '
        Me.txt_vendedor_inicial_p1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_vendedor_inicial_p1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_vendedor_inicial_p1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_vendedor_inicial_p1.Location = New System.Drawing.Point(104, 47)
        Me.txt_vendedor_inicial_p1.Name = "txt_vendedor_inicial_p1"
        Me.txt_vendedor_inicial_p1.Size = New System.Drawing.Size(124, 20)
        Me.txt_vendedor_inicial_p1.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Vendedor inicial"
        '
        'dt_data_final_p1
        '
        Me.dt_data_final_p1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_final_p1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final_p1.Location = New System.Drawing.Point(354, 19)
        Me.dt_data_final_p1.Name = "dt_data_final_p1"
        Me.dt_data_final_p1.Size = New System.Drawing.Size(124, 20)
        Me.dt_data_final_p1.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(264, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Data final"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Data inicial"
        '
        'dt_data_inicial_p1
        '
        Me.dt_data_inicial_p1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_inicial_p1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial_p1.Location = New System.Drawing.Point(104, 19)
        Me.dt_data_inicial_p1.Name = "dt_data_inicial_p1"
        Me.dt_data_inicial_p1.Size = New System.Drawing.Size(124, 20)
        Me.dt_data_inicial_p1.TabIndex = 0
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(12, 114)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 6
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
        Me.bt_limpar.Location = New System.Drawing.Point(12, 62)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(135, 45)
        Me.bt_limpar.TabIndex = 6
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
        Me.bt_pesquisar.Location = New System.Drawing.Point(12, 11)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(135, 45)
        Me.bt_pesquisar.TabIndex = 5
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_pesquisar.UseVisualStyleBackColor = False
        '
        'frm_pesq_comparativo_venda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1160, 557)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_pesq_comparativo_venda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa Comparativo de Venda"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.dbg_p2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.dbg_p1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_limpar As System.Windows.Forms.Button
    Friend WithEvents bt_pesquisar As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_total_p2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dbg_p2 As System.Windows.Forms.DataGridView
    Friend WithEvents txt_vendedor_final_p2 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_vendedor_inicial_p2 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dt_data_final_p2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents dt_data_inicial_p2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_total_p1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dbg_p1 As System.Windows.Forms.DataGridView
    Friend WithEvents txt_vendedor_final_p1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_vendedor_inicial_p1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dt_data_final_p1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dt_data_inicial_p1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents data_p2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents venda_p2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents custo_p2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents qtde_venda_p2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents data_p1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents valor_p1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents custo_p1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents qtde_venda_p1 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
