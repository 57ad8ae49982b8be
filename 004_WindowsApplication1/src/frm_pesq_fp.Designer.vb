<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_fp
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
        Me.txt_pesquisa_fp = New System.Windows.Forms.TextBox()
        Me.dbg_fp = New System.Windows.Forms.DataGridView()
        Me.id_fp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao_fp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lanca_finan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.dbg_fp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt_pesquisa_fp
        '
        Me.txt_pesquisa_fp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_pesquisa_fp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_pesquisa_fp.Location = New System.Drawing.Point(12, 17)
        Me.txt_pesquisa_fp.Name = "txt_pesquisa_fp"
        Me.txt_pesquisa_fp.Size = New System.Drawing.Size(531, 20)
        Me.txt_pesquisa_fp.TabIndex = 0
        '
        'dbg_fp
        '
        Me.dbg_fp.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dbg_fp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dbg_fp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_fp.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_fp, Me.descricao_fp, Me.lanca_finan})
        Me.dbg_fp.Location = New System.Drawing.Point(13, 48)
        Me.dbg_fp.Name = "dbg_fp"
        Me.dbg_fp.Size = New System.Drawing.Size(529, 397)
        Me.dbg_fp.TabIndex = 1
        '
        'id_fp
        '
        Me.id_fp.HeaderText = "Código"
        Me.id_fp.Name = "id_fp"
        Me.id_fp.Width = 65
        '
        'descricao_fp
        '
        Me.descricao_fp.HeaderText = "Descrição"
        Me.descricao_fp.Name = "descricao_fp"
        Me.descricao_fp.Width = 80
        '
        'lanca_finan
        '
        Me.lanca_finan.HeaderText = "Lança Financ."
        Me.lanca_finan.Name = "lanca_finan"
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.White
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(188, 17)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(155, 46)
        Me.bt_sair.TabIndex = 14
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Location = New System.Drawing.Point(12, 451)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(525, 80)
        Me.Panel1.TabIndex = 15
        '
        'frm_pesq_fp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(561, 544)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dbg_fp)
        Me.Controls.Add(Me.txt_pesquisa_fp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(262, 1)
        Me.Name = "frm_pesq_fp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa Formas de Pagamento Cadastradas"
        CType(Me.dbg_fp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_pesquisa_fp As System.Windows.Forms.TextBox
    Friend WithEvents dbg_fp As System.Windows.Forms.DataGridView
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents id_fp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descricao_fp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lanca_finan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
