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
        CType(Me.dbg_fp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txt_pesquisa_fp
        '
        Me.txt_pesquisa_fp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_pesquisa_fp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_pesquisa_fp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_pesquisa_fp.Location = New System.Drawing.Point(161, 12)
        Me.txt_pesquisa_fp.Name = "txt_pesquisa_fp"
        Me.txt_pesquisa_fp.Size = New System.Drawing.Size(494, 20)
        Me.txt_pesquisa_fp.TabIndex = 0
        '
        'dbg_fp
        '
        Me.dbg_fp.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dbg_fp.BackgroundColor = System.Drawing.Color.White
        Me.dbg_fp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dbg_fp.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_fp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_fp.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_fp, Me.descricao_fp, Me.lanca_finan})
        Me.dbg_fp.Location = New System.Drawing.Point(162, 43)
        Me.dbg_fp.Name = "dbg_fp"
        Me.dbg_fp.RowHeadersVisible = False
        Me.dbg_fp.Size = New System.Drawing.Size(493, 466)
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
        Me.descricao_fp.Width = 320
        '
        'lanca_finan
        '
        Me.lanca_finan.HeaderText = "Lança Financ."
        Me.lanca_finan.Name = "lanca_finan"
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(12, 12)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 14
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'frm_pesq_fp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(663, 515)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.dbg_fp)
        Me.Controls.Add(Me.txt_pesquisa_fp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_pesq_fp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Pesquisa Formas de Pagamento Cadastradas"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dbg_fp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_pesquisa_fp As System.Windows.Forms.TextBox
    Friend WithEvents dbg_fp As System.Windows.Forms.DataGridView
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents id_fp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descricao_fp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lanca_finan As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
