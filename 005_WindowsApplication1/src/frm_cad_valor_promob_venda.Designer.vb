<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_valor_promob_venda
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_id_interno = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_valor_promob = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.BT_SAIR = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_id_venda = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dbg_itens = New System.Windows.Forms.DataGridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.IdInterno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescricaoProduto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorPromob = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        CType(Me.dbg_itens, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(66, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Id do produto"
        '
        'txt_id_interno
        '
        Me.txt_id_interno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_interno.Location = New System.Drawing.Point(153, 100)
        Me.txt_id_interno.Name = "txt_id_interno"
        Me.txt_id_interno.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_interno.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(114, 148)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Valor"
        '
        'txt_valor_promob
        '
        Me.txt_valor_promob.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_promob.Location = New System.Drawing.Point(153, 144)
        Me.txt_valor_promob.Name = "txt_valor_promob"
        Me.txt_valor_promob.Size = New System.Drawing.Size(100, 20)
        Me.txt_valor_promob.TabIndex = 2
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.SlateGray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(12, 225)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(135, 45)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "Lançar valores [F11]"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'BT_SAIR
        '
        Me.BT_SAIR.BackColor = System.Drawing.Color.SlateGray
        Me.BT_SAIR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BT_SAIR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_SAIR.ForeColor = System.Drawing.Color.White
        Me.BT_SAIR.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT_SAIR.Location = New System.Drawing.Point(153, 225)
        Me.BT_SAIR.Name = "BT_SAIR"
        Me.BT_SAIR.Size = New System.Drawing.Size(135, 45)
        Me.BT_SAIR.TabIndex = 4
        Me.BT_SAIR.Text = "Sair [Esc]"
        Me.BT_SAIR.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(92, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Id Venda"
        '
        'txt_id_venda
        '
        Me.txt_id_venda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_venda.Location = New System.Drawing.Point(153, 60)
        Me.txt_id_venda.Name = "txt_id_venda"
        Me.txt_id_venda.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_venda.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(47, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(188, 18)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Lançar valor do promob"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.dbg_itens)
        Me.Panel1.Location = New System.Drawing.Point(294, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(577, 248)
        Me.Panel1.TabIndex = 18
        '
        'dbg_itens
        '
        Me.dbg_itens.BackgroundColor = System.Drawing.Color.White
        Me.dbg_itens.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_itens.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdInterno, Me.DescricaoProduto, Me.ValorPromob})
        Me.dbg_itens.Location = New System.Drawing.Point(16, 17)
        Me.dbg_itens.Name = "dbg_itens"
        Me.dbg_itens.RowHeadersVisible = False
        Me.dbg_itens.Size = New System.Drawing.Size(547, 222)
        Me.dbg_itens.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Panel2.Location = New System.Drawing.Point(310, 22)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(573, 249)
        Me.Panel2.TabIndex = 19
        '
        'IdInterno
        '
        Me.IdInterno.HeaderText = "Id.Interno"
        Me.IdInterno.Name = "IdInterno"
        Me.IdInterno.Width = 80
        '
        'DescricaoProduto
        '
        Me.DescricaoProduto.HeaderText = "DescriçãoProduto"
        Me.DescricaoProduto.Name = "DescricaoProduto"
        Me.DescricaoProduto.Width = 328
        '
        'ValorPromob
        '
        Me.ValorPromob.HeaderText = "Valor de Tabela"
        Me.ValorPromob.Name = "ValorPromob"
        Me.ValorPromob.Width = 135
        '
        'frm_cad_valor_promob_venda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(892, 281)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_id_venda)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.BT_SAIR)
        Me.Controls.Add(Me.txt_valor_promob)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_id_interno)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frm_cad_valor_promob_venda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informe o valor do promob na venda"
        Me.Panel1.ResumeLayout(False)
        CType(Me.dbg_itens, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_id_interno As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_valor_promob As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents BT_SAIR As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_id_venda As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dbg_itens As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents IdInterno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescricaoProduto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValorPromob As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
