<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_ordem_compra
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
        Me.dbg_oc = New System.Windows.Forms.DataGridView()
        Me.id_ordem_compra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dt_emissao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_fornecedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nome_fornecedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cond_pgto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.forma_pagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.prazo_entrega = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.Fornecedor = New System.Windows.Forms.Label()
        Me.cmb_fornecedor = New System.Windows.Forms.ComboBox()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        CType(Me.dbg_oc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dbg_oc
        '
        Me.dbg_oc.BackgroundColor = System.Drawing.Color.White
        Me.dbg_oc.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        Me.dbg_oc.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_oc.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_ordem_compra, Me.dt_emissao, Me.id_fornecedor, Me.nome_fornecedor, Me.cond_pgto, Me.forma_pagamento, Me.valor, Me.prazo_entrega})
        Me.dbg_oc.GridColor = System.Drawing.Color.White
        Me.dbg_oc.Location = New System.Drawing.Point(168, 52)
        Me.dbg_oc.Name = "dbg_oc"
        Me.dbg_oc.RowHeadersVisible = False
        Me.dbg_oc.Size = New System.Drawing.Size(1017, 379)
        Me.dbg_oc.TabIndex = 2
        '
        'id_ordem_compra
        '
        Me.id_ordem_compra.HeaderText = "ID O.Compra"
        Me.id_ordem_compra.Name = "id_ordem_compra"
        '
        'dt_emissao
        '
        Me.dt_emissao.HeaderText = "Data Emissao"
        Me.dt_emissao.Name = "dt_emissao"
        '
        'id_fornecedor
        '
        Me.id_fornecedor.HeaderText = "Id Fornecedor"
        Me.id_fornecedor.Name = "id_fornecedor"
        '
        'nome_fornecedor
        '
        Me.nome_fornecedor.HeaderText = "Razão Social"
        Me.nome_fornecedor.Name = "nome_fornecedor"
        '
        'cond_pgto
        '
        Me.cond_pgto.HeaderText = "Cond.Pgto."
        Me.cond_pgto.Name = "cond_pgto"
        '
        'forma_pagamento
        '
        Me.forma_pagamento.HeaderText = "Forma Pgto."
        Me.forma_pagamento.Name = "forma_pagamento"
        '
        'valor
        '
        Me.valor.HeaderText = "Valor"
        Me.valor.Name = "valor"
        '
        'prazo_entrega
        '
        Me.prazo_entrega.HeaderText = "Prazo de entrega"
        Me.prazo_entrega.Name = "prazo_entrega"
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(12, 19)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 13
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'Fornecedor
        '
        Me.Fornecedor.AutoSize = True
        Me.Fornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fornecedor.Location = New System.Drawing.Point(165, 23)
        Me.Fornecedor.Name = "Fornecedor"
        Me.Fornecedor.Size = New System.Drawing.Size(71, 13)
        Me.Fornecedor.TabIndex = 14
        Me.Fornecedor.Text = "Fornecedor"
        '
        'cmb_fornecedor
        '
        Me.cmb_fornecedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_fornecedor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_fornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_fornecedor.FormattingEnabled = True
        Me.cmb_fornecedor.Location = New System.Drawing.Point(242, 19)
        Me.cmb_fornecedor.Name = "cmb_fornecedor"
        Me.cmb_fornecedor.Size = New System.Drawing.Size(908, 21)
        Me.cmb_fornecedor.TabIndex = 0
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.White
        Me.bt_pesquisar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar.Image = My.Resources.Resources.bt_filtrar
        Me.bt_pesquisar.Location = New System.Drawing.Point(1156, 19)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(29, 21)
        Me.bt_pesquisar.TabIndex = 1
        Me.bt_pesquisar.UseVisualStyleBackColor = False
        '
        'frm_pesq_ordem_compra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1197, 440)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.cmb_fornecedor)
        Me.Controls.Add(Me.Fornecedor)
        Me.Controls.Add(Me.dbg_oc)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_pesq_ordem_compra"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Pesquisa de Ordem Compra"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dbg_oc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dbg_oc As DataGridView
    Friend WithEvents bt_sair As Button
    Friend WithEvents id_ordem_compra As DataGridViewTextBoxColumn
    Friend WithEvents dt_emissao As DataGridViewTextBoxColumn
    Friend WithEvents id_fornecedor As DataGridViewTextBoxColumn
    Friend WithEvents nome_fornecedor As DataGridViewTextBoxColumn
    Friend WithEvents cond_pgto As DataGridViewTextBoxColumn
    Friend WithEvents forma_pagamento As DataGridViewTextBoxColumn
    Friend WithEvents valor As DataGridViewTextBoxColumn
    Friend WithEvents prazo_entrega As DataGridViewTextBoxColumn
    Friend WithEvents Fornecedor As Label
    Friend WithEvents cmb_fornecedor As ComboBox
    Friend WithEvents bt_pesquisar As Button
End Class
