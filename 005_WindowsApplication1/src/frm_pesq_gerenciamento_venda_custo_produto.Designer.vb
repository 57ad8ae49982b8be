<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_gerenciamento_venda_custo_produto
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_id_venda = New System.Windows.Forms.TextBox()
        Me.lbl_nome_cliente = New System.Windows.Forms.Label()
        Me.dbg_itens = New System.Windows.Forms.DataGridView()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrVenda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrCusto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dbg_itens, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 14)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ID Venda"
        '
        'txt_id_venda
        '
        Me.txt_id_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_venda.Location = New System.Drawing.Point(83, 12)
        Me.txt_id_venda.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_id_venda.Name = "txt_id_venda"
        Me.txt_id_venda.Size = New System.Drawing.Size(109, 22)
        Me.txt_id_venda.TabIndex = 1
        '
        'lbl_nome_cliente
        '
        Me.lbl_nome_cliente.AutoSize = True
        Me.lbl_nome_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_nome_cliente.Location = New System.Drawing.Point(196, 15)
        Me.lbl_nome_cliente.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_nome_cliente.Name = "lbl_nome_cliente"
        Me.lbl_nome_cliente.Size = New System.Drawing.Size(121, 16)
        Me.lbl_nome_cliente.TabIndex = 2
        Me.lbl_nome_cliente.Text = "Nome do cliente"
        '
        'dbg_itens
        '
        Me.dbg_itens.BackgroundColor = System.Drawing.Color.White
        Me.dbg_itens.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_itens.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_itens.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.Produto, Me.VlrVenda, Me.VlrCusto})
        Me.dbg_itens.Location = New System.Drawing.Point(11, 41)
        Me.dbg_itens.Name = "dbg_itens"
        Me.dbg_itens.RowHeadersVisible = False
        Me.dbg_itens.Size = New System.Drawing.Size(746, 420)
        Me.dbg_itens.TabIndex = 3
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.Location = New System.Drawing.Point(632, 470)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(125, 45)
        Me.bt_sair.TabIndex = 4
        Me.bt_sair.Text = "Sair"
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'Id
        '
        Me.Id.HeaderText = "Id"
        Me.Id.Name = "Id"
        '
        'Produto
        '
        Me.Produto.HeaderText = "Produto"
        Me.Produto.Name = "Produto"
        Me.Produto.Width = 435
        '
        'VlrVenda
        '
        Me.VlrVenda.HeaderText = "Vlr.Venda"
        Me.VlrVenda.Name = "VlrVenda"
        '
        'VlrCusto
        '
        Me.VlrCusto.HeaderText = "Vlr.Custo"
        Me.VlrCusto.Name = "VlrCusto"
        '
        'frm_pesq_gerenciamento_venda_custo_produto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(765, 533)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.dbg_itens)
        Me.Controls.Add(Me.lbl_nome_cliente)
        Me.Controls.Add(Me.txt_id_venda)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frm_pesq_gerenciamento_venda_custo_produto"
        Me.Text = "Pesquisa de custo do produto"
        CType(Me.dbg_itens, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txt_id_venda As TextBox
    Friend WithEvents lbl_nome_cliente As Label
    Friend WithEvents dbg_itens As DataGridView
    Friend WithEvents bt_sair As Button
    Friend WithEvents Id As DataGridViewTextBoxColumn
    Friend WithEvents Produto As DataGridViewTextBoxColumn
    Friend WithEvents VlrVenda As DataGridViewTextBoxColumn
    Friend WithEvents VlrCusto As DataGridViewTextBoxColumn
End Class
