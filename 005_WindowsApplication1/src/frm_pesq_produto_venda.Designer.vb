<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_produto_venda
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_pesquisa = New System.Windows.Forms.TextBox()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.dbg_produto = New System.Windows.Forms.DataGridView()
        Me.id_produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.unidade_medida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_varejo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.estoque = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dbg_produto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Descrição"
        '
        'txt_pesquisa
        '
        Me.txt_pesquisa.Location = New System.Drawing.Point(162, 12)
        Me.txt_pesquisa.Name = "txt_pesquisa"
        Me.txt_pesquisa.Size = New System.Drawing.Size(300, 20)
        Me.txt_pesquisa.TabIndex = 0
        '
        'bt_sair
        '
        Me.bt_sair.Location = New System.Drawing.Point(12, 45)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(110, 30)
        Me.bt_sair.TabIndex = 1
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'dbg_produto
        '
        Me.dbg_produto.AllowUserToAddRows = False
        Me.dbg_produto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_produto.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_produto, Me.descricao, Me.unidade_medida, Me.valor_varejo, Me.estoque})
        Me.dbg_produto.Location = New System.Drawing.Point(12, 81)
        Me.dbg_produto.Name = "dbg_produto"
        Me.dbg_produto.ReadOnly = True
        Me.dbg_produto.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg_produto.Size = New System.Drawing.Size(760, 260)
        Me.dbg_produto.TabIndex = 2
        '
        'id_produto
        '
        Me.id_produto.HeaderText = "Código"
        Me.id_produto.Name = "id_produto"
        '
        'descricao
        '
        Me.descricao.HeaderText = "Descrição"
        Me.descricao.Name = "descricao"
        '
        'unidade_medida
        '
        Me.unidade_medida.HeaderText = "UM"
        Me.unidade_medida.Name = "unidade_medida"
        '
        'valor_varejo
        '
        Me.valor_varejo.HeaderText = "Valor"
        Me.valor_varejo.Name = "valor_varejo"
        '
        'estoque
        '
        Me.estoque.HeaderText = "Estoque"
        Me.estoque.Name = "estoque"
        '
        'frm_pesq_produto_venda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 353)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_pesquisa)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.dbg_produto)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_pesq_produto_venda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa de Produto"
        CType(Me.dbg_produto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txt_pesquisa As TextBox
    Friend WithEvents bt_sair As Button
    Friend WithEvents dbg_produto As DataGridView
    Friend WithEvents id_produto As DataGridViewTextBoxColumn
    Friend WithEvents descricao As DataGridViewTextBoxColumn
    Friend WithEvents unidade_medida As DataGridViewTextBoxColumn
    Friend WithEvents valor_varejo As DataGridViewTextBoxColumn
    Friend WithEvents estoque As DataGridViewTextBoxColumn
End Class
