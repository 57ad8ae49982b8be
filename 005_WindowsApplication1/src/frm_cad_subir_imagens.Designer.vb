<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_subir_imagens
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cad_subir_imagens))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_id_venda = New System.Windows.Forms.TextBox()
        Me.txt_nome_cliente = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_caminho_imagem = New System.Windows.Forms.TextBox()
        Me.bt_procurar = New System.Windows.Forms.Button()
        Me.pct_imagem = New System.Windows.Forms.PictureBox()
        Me.bt_entrega = New System.Windows.Forms.Button()
        Me.bt_montagem = New System.Windows.Forms.Button()
        Me.bt_pos_venda = New System.Windows.Forms.Button()
        Me.dbg_imagem = New System.Windows.Forms.DataGridView()
        Me.data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.imagem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.observacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.txt_observacao = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.bt_whatsapp = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.pct_imagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_imagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 25)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Id. Venda"
        '
        'txt_id_venda
        '
        Me.txt_id_venda.Location = New System.Drawing.Point(89, 22)
        Me.txt_id_venda.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txt_id_venda.Name = "txt_id_venda"
        Me.txt_id_venda.Size = New System.Drawing.Size(77, 22)
        Me.txt_id_venda.TabIndex = 0
        Me.txt_id_venda.Text = "000000000"
        '
        'txt_nome_cliente
        '
        Me.txt_nome_cliente.Location = New System.Drawing.Point(172, 22)
        Me.txt_nome_cliente.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txt_nome_cliente.Name = "txt_nome_cliente"
        Me.txt_nome_cliente.Size = New System.Drawing.Size(417, 22)
        Me.txt_nome_cliente.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(29, 151)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Imagem"
        '
        'txt_caminho_imagem
        '
        Me.txt_caminho_imagem.Location = New System.Drawing.Point(89, 148)
        Me.txt_caminho_imagem.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txt_caminho_imagem.Name = "txt_caminho_imagem"
        Me.txt_caminho_imagem.Size = New System.Drawing.Size(459, 22)
        Me.txt_caminho_imagem.TabIndex = 3
        '
        'bt_procurar
        '
        Me.bt_procurar.Location = New System.Drawing.Point(555, 145)
        Me.bt_procurar.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.bt_procurar.Name = "bt_procurar"
        Me.bt_procurar.Size = New System.Drawing.Size(35, 27)
        Me.bt_procurar.TabIndex = 4
        Me.bt_procurar.Text = "..."
        Me.bt_procurar.UseVisualStyleBackColor = True
        '
        'pct_imagem
        '
        Me.pct_imagem.Location = New System.Drawing.Point(596, 25)
        Me.pct_imagem.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.pct_imagem.Name = "pct_imagem"
        Me.pct_imagem.Size = New System.Drawing.Size(424, 422)
        Me.pct_imagem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pct_imagem.TabIndex = 6
        Me.pct_imagem.TabStop = False
        '
        'bt_entrega
        '
        Me.bt_entrega.Location = New System.Drawing.Point(11, 19)
        Me.bt_entrega.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.bt_entrega.Name = "bt_entrega"
        Me.bt_entrega.Size = New System.Drawing.Size(101, 49)
        Me.bt_entrega.TabIndex = 5
        Me.bt_entrega.Text = "Entrega"
        Me.bt_entrega.UseVisualStyleBackColor = True
        '
        'bt_montagem
        '
        Me.bt_montagem.Location = New System.Drawing.Point(117, 19)
        Me.bt_montagem.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.bt_montagem.Name = "bt_montagem"
        Me.bt_montagem.Size = New System.Drawing.Size(105, 49)
        Me.bt_montagem.TabIndex = 6
        Me.bt_montagem.Text = "Montagem"
        Me.bt_montagem.UseVisualStyleBackColor = True
        '
        'bt_pos_venda
        '
        Me.bt_pos_venda.Location = New System.Drawing.Point(227, 19)
        Me.bt_pos_venda.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.bt_pos_venda.Name = "bt_pos_venda"
        Me.bt_pos_venda.Size = New System.Drawing.Size(105, 49)
        Me.bt_pos_venda.TabIndex = 7
        Me.bt_pos_venda.Text = "Pós Venda"
        Me.bt_pos_venda.UseVisualStyleBackColor = True
        '
        'dbg_imagem
        '
        Me.dbg_imagem.BackgroundColor = System.Drawing.Color.White
        Me.dbg_imagem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_imagem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.data, Me.status, Me.imagem, Me.observacao})
        Me.dbg_imagem.Location = New System.Drawing.Point(23, 184)
        Me.dbg_imagem.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.dbg_imagem.Name = "dbg_imagem"
        Me.dbg_imagem.RowHeadersVisible = False
        Me.dbg_imagem.Size = New System.Drawing.Size(564, 263)
        Me.dbg_imagem.TabIndex = 10
        '
        'data
        '
        Me.data.HeaderText = "Data"
        Me.data.Name = "data"
        Me.data.ReadOnly = True
        Me.data.Width = 75
        '
        'status
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        Me.status.DefaultCellStyle = DataGridViewCellStyle2
        Me.status.HeaderText = "S"
        Me.status.Name = "status"
        Me.status.ReadOnly = True
        Me.status.Width = 25
        '
        'imagem
        '
        Me.imagem.HeaderText = "Imagem"
        Me.imagem.Name = "imagem"
        Me.imagem.ReadOnly = True
        Me.imagem.Width = 125
        '
        'observacao
        '
        Me.observacao.HeaderText = "Observacao"
        Me.observacao.Name = "observacao"
        Me.observacao.ReadOnly = True
        Me.observacao.Width = 325
        '
        'bt_sair
        '
        Me.bt_sair.Location = New System.Drawing.Point(447, 19)
        Me.bt_sair.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(112, 49)
        Me.bt_sair.TabIndex = 8
        Me.bt_sair.Text = "Sair"
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'txt_observacao
        '
        Me.txt_observacao.Location = New System.Drawing.Point(89, 52)
        Me.txt_observacao.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txt_observacao.Multiline = True
        Me.txt_observacao.Name = "txt_observacao"
        Me.txt_observacao.Size = New System.Drawing.Size(501, 87)
        Me.txt_observacao.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 55)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 16)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Observação"
        '
        'bt_whatsapp
        '
        Me.bt_whatsapp.Location = New System.Drawing.Point(337, 19)
        Me.bt_whatsapp.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.bt_whatsapp.Name = "bt_whatsapp"
        Me.bt_whatsapp.Size = New System.Drawing.Size(105, 49)
        Me.bt_whatsapp.TabIndex = 13
        Me.bt_whatsapp.Text = "WhatsApp"
        Me.bt_whatsapp.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.bt_whatsapp)
        Me.GroupBox1.Controls.Add(Me.bt_sair)
        Me.GroupBox1.Controls.Add(Me.bt_pos_venda)
        Me.GroupBox1.Controls.Add(Me.bt_montagem)
        Me.GroupBox1.Controls.Add(Me.bt_entrega)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 456)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(570, 84)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(597, 466)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(423, 74)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = resources.GetString("Label4.Text")
        '
        'frm_cad_subir_imagens
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1033, 554)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txt_observacao)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dbg_imagem)
        Me.Controls.Add(Me.pct_imagem)
        Me.Controls.Add(Me.bt_procurar)
        Me.Controls.Add(Me.txt_caminho_imagem)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_nome_cliente)
        Me.Controls.Add(Me.txt_id_venda)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "frm_cad_subir_imagens"
        Me.Text = "Imagens de Projetos"
        CType(Me.pct_imagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_imagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_id_venda As System.Windows.Forms.TextBox
    Friend WithEvents txt_nome_cliente As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_caminho_imagem As System.Windows.Forms.TextBox
    Friend WithEvents bt_procurar As System.Windows.Forms.Button
    Friend WithEvents pct_imagem As System.Windows.Forms.PictureBox
    Friend WithEvents bt_entrega As System.Windows.Forms.Button
    Friend WithEvents bt_montagem As System.Windows.Forms.Button
    Friend WithEvents bt_pos_venda As System.Windows.Forms.Button
    Friend WithEvents dbg_imagem As System.Windows.Forms.DataGridView
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txt_observacao As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents bt_whatsapp As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents data As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents imagem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents observacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
