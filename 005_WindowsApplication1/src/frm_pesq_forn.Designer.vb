<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_forn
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
        Me.txt_pesquisa = New System.Windows.Forms.TextBox()
        Me.dbg_fornecedor = New System.Windows.Forms.DataGridView()
        Me.codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.razao_social = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.telefone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomeVendedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TelefoneVendedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bt_sair = New System.Windows.Forms.Button()
        CType(Me.dbg_fornecedor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txt_pesquisa
        '
        Me.txt_pesquisa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_pesquisa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_pesquisa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_pesquisa.Location = New System.Drawing.Point(203, 12)
        Me.txt_pesquisa.Name = "txt_pesquisa"
        Me.txt_pesquisa.Size = New System.Drawing.Size(1082, 20)
        Me.txt_pesquisa.TabIndex = 0
        '
        'dbg_fornecedor
        '
        Me.dbg_fornecedor.BackgroundColor = System.Drawing.Color.White
        Me.dbg_fornecedor.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_fornecedor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_fornecedor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.codigo, Me.razao_social, Me.telefone, Me.NomeVendedor, Me.TelefoneVendedor})
        Me.dbg_fornecedor.Location = New System.Drawing.Point(203, 38)
        Me.dbg_fornecedor.Name = "dbg_fornecedor"
        Me.dbg_fornecedor.RowHeadersVisible = False
        Me.dbg_fornecedor.Size = New System.Drawing.Size(1082, 603)
        Me.dbg_fornecedor.TabIndex = 1
        '
        'codigo
        '
        Me.codigo.HeaderText = "Código"
        Me.codigo.Name = "codigo"
        '
        'razao_social
        '
        Me.razao_social.HeaderText = "Razão Social"
        Me.razao_social.Name = "razao_social"
        '
        'telefone
        '
        Me.telefone.HeaderText = "Telefone(s)"
        Me.telefone.Name = "telefone"
        '
        'NomeVendedor
        '
        Me.NomeVendedor.HeaderText = "Vendedor"
        Me.NomeVendedor.Name = "NomeVendedor"
        '
        'TelefoneVendedor
        '
        Me.TelefoneVendedor.HeaderText = "Telefone"
        Me.TelefoneVendedor.Name = "TelefoneVendedor"
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(62, 12)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 15
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'frm_pesq_forn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1319, 740)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.dbg_fornecedor)
        Me.Controls.Add(Me.txt_pesquisa)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_pesq_forn"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Pesquisa de Fornecedor"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dbg_fornecedor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txt_pesquisa As TextBox
    Friend WithEvents dbg_fornecedor As DataGridView
    Friend WithEvents bt_sair As Button
    Friend WithEvents codigo As DataGridViewTextBoxColumn
    Friend WithEvents razao_social As DataGridViewTextBoxColumn
    Friend WithEvents telefone As DataGridViewTextBoxColumn
    Friend WithEvents NomeVendedor As DataGridViewTextBoxColumn
    Friend WithEvents TelefoneVendedor As DataGridViewTextBoxColumn
End Class
