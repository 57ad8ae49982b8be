<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_recibo_entrega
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_id_venda = New System.Windows.Forms.TextBox
        Me.bt_sair = New System.Windows.Forms.Button
        Me.bt_gerar = New System.Windows.Forms.Button
        Me.grp_emitir_por = New System.Windows.Forms.GroupBox
        Me.opt_pela_compra = New System.Windows.Forms.RadioButton
        Me.opt_pela_venda = New System.Windows.Forms.RadioButton
        Me.grp_produtos = New System.Windows.Forms.GroupBox
        Me.dbg_produtos = New System.Windows.Forms.DataGridView
        Me.id_interno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.quantidade = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.descricao = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.entregue = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.bt_pesquisa_venda = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.grp_emitir_por.SuspendLayout()
        Me.grp_produtos.SuspendLayout()
        CType(Me.dbg_produtos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Informe o documento"
        '
        'txt_id_venda
        '
        Me.txt_id_venda.Location = New System.Drawing.Point(150, 9)
        Me.txt_id_venda.Name = "txt_id_venda"
        Me.txt_id_venda.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_venda.TabIndex = 0
        '
        'bt_sair
        '
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.sair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(315, 19)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(124, 46)
        Me.bt_sair.TabIndex = 6
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'bt_gerar
        '
        Me.bt_gerar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_gerar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_gerar.Image = My.Resources.Resources.ler
        Me.bt_gerar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_gerar.Location = New System.Drawing.Point(185, 19)
        Me.bt_gerar.Name = "bt_gerar"
        Me.bt_gerar.Size = New System.Drawing.Size(124, 46)
        Me.bt_gerar.TabIndex = 5
        Me.bt_gerar.Text = "Gerar [F4]"
        Me.bt_gerar.UseVisualStyleBackColor = True
        '
        'grp_emitir_por
        '
        Me.grp_emitir_por.Controls.Add(Me.opt_pela_compra)
        Me.grp_emitir_por.Controls.Add(Me.opt_pela_venda)
        Me.grp_emitir_por.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_emitir_por.ForeColor = System.Drawing.Color.Navy
        Me.grp_emitir_por.Location = New System.Drawing.Point(25, 35)
        Me.grp_emitir_por.Name = "grp_emitir_por"
        Me.grp_emitir_por.Size = New System.Drawing.Size(662, 89)
        Me.grp_emitir_por.TabIndex = 1
        Me.grp_emitir_por.TabStop = False
        Me.grp_emitir_por.Text = "Emitir recibo de entrega..."
        '
        'opt_pela_compra
        '
        Me.opt_pela_compra.AutoSize = True
        Me.opt_pela_compra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_pela_compra.ForeColor = System.Drawing.Color.Black
        Me.opt_pela_compra.Location = New System.Drawing.Point(125, 56)
        Me.opt_pela_compra.Name = "opt_pela_compra"
        Me.opt_pela_compra.Size = New System.Drawing.Size(94, 17)
        Me.opt_pela_compra.TabIndex = 3
        Me.opt_pela_compra.TabStop = True
        Me.opt_pela_compra.Text = "pela compra"
        Me.opt_pela_compra.UseVisualStyleBackColor = True
        '
        'opt_pela_venda
        '
        Me.opt_pela_venda.AutoSize = True
        Me.opt_pela_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_pela_venda.ForeColor = System.Drawing.Color.Black
        Me.opt_pela_venda.Location = New System.Drawing.Point(125, 33)
        Me.opt_pela_venda.Name = "opt_pela_venda"
        Me.opt_pela_venda.Size = New System.Drawing.Size(88, 17)
        Me.opt_pela_venda.TabIndex = 2
        Me.opt_pela_venda.TabStop = True
        Me.opt_pela_venda.Text = "pela venda"
        Me.opt_pela_venda.UseVisualStyleBackColor = True
        '
        'grp_produtos
        '
        Me.grp_produtos.Controls.Add(Me.dbg_produtos)
        Me.grp_produtos.Location = New System.Drawing.Point(26, 131)
        Me.grp_produtos.Name = "grp_produtos"
        Me.grp_produtos.Size = New System.Drawing.Size(662, 288)
        Me.grp_produtos.TabIndex = 5
        Me.grp_produtos.TabStop = False
        Me.grp_produtos.Text = "Produtos da venda"
        '
        'dbg_produtos
        '
        Me.dbg_produtos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_produtos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_interno, Me.quantidade, Me.descricao, Me.entregue})
        Me.dbg_produtos.Location = New System.Drawing.Point(10, 16)
        Me.dbg_produtos.Name = "dbg_produtos"
        Me.dbg_produtos.Size = New System.Drawing.Size(646, 262)
        Me.dbg_produtos.TabIndex = 0
        '
        'id_interno
        '
        Me.id_interno.HeaderText = "Id.Interno"
        Me.id_interno.Name = "id_interno"
        '
        'quantidade
        '
        Me.quantidade.HeaderText = "Qtde"
        Me.quantidade.Name = "quantidade"
        '
        'descricao
        '
        Me.descricao.HeaderText = "Descrição"
        Me.descricao.Name = "descricao"
        '
        'entregue
        '
        Me.entregue.HeaderText = "Entregar?"
        Me.entregue.Items.AddRange(New Object() {"S", "N"})
        Me.entregue.Name = "entregue"
        Me.entregue.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.entregue.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'bt_pesquisa_venda
        '
        Me.bt_pesquisa_venda.Location = New System.Drawing.Point(257, 9)
        Me.bt_pesquisa_venda.Name = "bt_pesquisa_venda"
        Me.bt_pesquisa_venda.Size = New System.Drawing.Size(31, 23)
        Me.bt_pesquisa_venda.TabIndex = 6
        Me.bt_pesquisa_venda.Text = "..."
        Me.bt_pesquisa_venda.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Controls.Add(Me.bt_gerar)
        Me.Panel1.Location = New System.Drawing.Point(25, 425)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(667, 80)
        Me.Panel1.TabIndex = 7
        '
        'frm_rel_recibo_entrega
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(704, 512)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.bt_pesquisa_venda)
        Me.Controls.Add(Me.grp_produtos)
        Me.Controls.Add(Me.grp_emitir_por)
        Me.Controls.Add(Me.txt_id_venda)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(262, 1)
        Me.Name = "frm_rel_recibo_entrega"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatório do Recibo de Entrega"
        Me.grp_emitir_por.ResumeLayout(False)
        Me.grp_emitir_por.PerformLayout()
        Me.grp_produtos.ResumeLayout(False)
        CType(Me.dbg_produtos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_id_venda As System.Windows.Forms.TextBox
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_gerar As System.Windows.Forms.Button
    Friend WithEvents grp_emitir_por As System.Windows.Forms.GroupBox
    Friend WithEvents opt_pela_compra As System.Windows.Forms.RadioButton
    Friend WithEvents opt_pela_venda As System.Windows.Forms.RadioButton
    Friend WithEvents grp_produtos As System.Windows.Forms.GroupBox
    Friend WithEvents dbg_produtos As System.Windows.Forms.DataGridView
    Friend WithEvents id_interno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents quantidade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descricao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents entregue As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents bt_pesquisa_venda As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
