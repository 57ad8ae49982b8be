<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_cp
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
        Me.dbg_cp = New System.Windows.Forms.DataGridView()
        Me.codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.qtde_parc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.acresc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.prim_parc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.intervalo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coefic = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmb_financeira = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_gravar_em_lote = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        CType(Me.dbg_cp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dbg_cp
        '
        Me.dbg_cp.BackgroundColor = System.Drawing.Color.White
        Me.dbg_cp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_cp.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.codigo, Me.descricao, Me.qtde_parc, Me.acresc, Me.prim_parc, Me.intervalo, Me.coefic})
        Me.dbg_cp.Location = New System.Drawing.Point(162, 49)
        Me.dbg_cp.Name = "dbg_cp"
        Me.dbg_cp.RowHeadersVisible = False
        Me.dbg_cp.Size = New System.Drawing.Size(628, 382)
        Me.dbg_cp.TabIndex = 17
        '
        'codigo
        '
        Me.codigo.HeaderText = "Código"
        Me.codigo.Name = "codigo"
        Me.codigo.Width = 60
        '
        'descricao
        '
        Me.descricao.HeaderText = "Descrição"
        Me.descricao.Name = "descricao"
        Me.descricao.Width = 210
        '
        'qtde_parc
        '
        Me.qtde_parc.HeaderText = "Quant.Parc."
        Me.qtde_parc.Name = "qtde_parc"
        Me.qtde_parc.Width = 65
        '
        'acresc
        '
        Me.acresc.HeaderText = "Acrésc."
        Me.acresc.Name = "acresc"
        Me.acresc.Width = 65
        '
        'prim_parc
        '
        Me.prim_parc.HeaderText = "Prim.Parc."
        Me.prim_parc.Name = "prim_parc"
        Me.prim_parc.Width = 65
        '
        'intervalo
        '
        Me.intervalo.HeaderText = "Intervalo"
        Me.intervalo.Name = "intervalo"
        Me.intervalo.Width = 65
        '
        'coefic
        '
        Me.coefic.HeaderText = "Coeficiente"
        Me.coefic.Name = "coefic"
        Me.coefic.Width = 90
        '
        'cmb_financeira
        '
        Me.cmb_financeira.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_financeira.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_financeira.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_financeira.FormattingEnabled = True
        Me.cmb_financeira.Location = New System.Drawing.Point(233, 14)
        Me.cmb_financeira.Name = "cmb_financeira"
        Me.cmb_financeira.Size = New System.Drawing.Size(557, 21)
        Me.cmb_financeira.TabIndex = 20
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(162, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Financeira"
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_pesquisar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.White
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(12, 13)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(135, 45)
        Me.bt_pesquisar.TabIndex = 21
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_pesquisar.UseVisualStyleBackColor = False
        '
        'bt_gravar_em_lote
        '
        Me.bt_gravar_em_lote.BackColor = System.Drawing.Color.SlateGray
        Me.bt_gravar_em_lote.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_gravar_em_lote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_gravar_em_lote.ForeColor = System.Drawing.Color.White
        Me.bt_gravar_em_lote.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_gravar_em_lote.Location = New System.Drawing.Point(12, 64)
        Me.bt_gravar_em_lote.Name = "bt_gravar_em_lote"
        Me.bt_gravar_em_lote.Size = New System.Drawing.Size(135, 45)
        Me.bt_gravar_em_lote.TabIndex = 18
        Me.bt_gravar_em_lote.Text = "Gravar em lote"
        Me.bt_gravar_em_lote.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_gravar_em_lote.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(12, 115)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 16
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'frm_pesq_cp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(805, 441)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.bt_gravar_em_lote)
        Me.Controls.Add(Me.cmb_financeira)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dbg_cp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_pesq_cp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Pesquisa Condições de Pagamento"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dbg_cp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents dbg_cp As System.Windows.Forms.DataGridView
    Friend WithEvents bt_gravar_em_lote As System.Windows.Forms.Button
    Friend WithEvents cmb_financeira As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bt_pesquisar As System.Windows.Forms.Button
    Friend WithEvents codigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descricao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents qtde_parc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents acresc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents prim_parc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents intervalo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coefic As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
