<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_perca_produto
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
        Me.dbg_perca = New System.Windows.Forms.DataGridView()
        Me.data_lancamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao_produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.quantidade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_venda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.motivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dbg_perca, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Produto"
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
        'dbg_perca
        '
        Me.dbg_perca.AllowUserToAddRows = False
        Me.dbg_perca.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_perca.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.data_lancamento, Me.id_produto, Me.descricao_produto, Me.quantidade, Me.id_venda, Me.motivo})
        Me.dbg_perca.Location = New System.Drawing.Point(12, 81)
        Me.dbg_perca.Name = "dbg_perca"
        Me.dbg_perca.ReadOnly = True
        Me.dbg_perca.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg_perca.Size = New System.Drawing.Size(760, 260)
        Me.dbg_perca.TabIndex = 2
        '
        'data_lancamento
        '
        Me.data_lancamento.HeaderText = "Data"
        Me.data_lancamento.Name = "data_lancamento"
        '
        'id_produto
        '
        Me.id_produto.HeaderText = "Código"
        Me.id_produto.Name = "id_produto"
        '
        'descricao_produto
        '
        Me.descricao_produto.HeaderText = "Produto"
        Me.descricao_produto.Name = "descricao_produto"
        '
        'quantidade
        '
        Me.quantidade.HeaderText = "Quantidade"
        Me.quantidade.Name = "quantidade"
        '
        'id_venda
        '
        Me.id_venda.HeaderText = "Venda"
        Me.id_venda.Name = "id_venda"
        '
        'motivo
        '
        Me.motivo.HeaderText = "Motivo"
        Me.motivo.Name = "motivo"
        '
        'frm_pesq_perca_produto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 353)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_pesquisa)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.dbg_perca)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_pesq_perca_produto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa de Perca de Produto"
        CType(Me.dbg_perca, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txt_pesquisa As TextBox
    Friend WithEvents bt_sair As Button
    Friend WithEvents dbg_perca As DataGridView
    Friend WithEvents data_lancamento As DataGridViewTextBoxColumn
    Friend WithEvents id_produto As DataGridViewTextBoxColumn
    Friend WithEvents descricao_produto As DataGridViewTextBoxColumn
    Friend WithEvents quantidade As DataGridViewTextBoxColumn
    Friend WithEvents id_venda As DataGridViewTextBoxColumn
    Friend WithEvents motivo As DataGridViewTextBoxColumn
End Class
