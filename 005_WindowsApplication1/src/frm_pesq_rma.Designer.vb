<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_rma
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmb_pesquisa = New System.Windows.Forms.ComboBox()
        Me.txt_pesquisa = New System.Windows.Forms.TextBox()
        Me.dbg_pesquisa = New System.Windows.Forms.DataGridView()
        Me.data_cadastro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao_produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id_fornecedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.razao_social = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.defeito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.observacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_interno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bt_sair = New System.Windows.Forms.Button()
        CType(Me.dbg_pesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Filtrar por:"
        '
        'cmb_pesquisa
        '
        Me.cmb_pesquisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_pesquisa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_pesquisa.FormattingEnabled = True
        Me.cmb_pesquisa.Items.AddRange(New Object() {"Id produto", "PN", "SN", "Id fornecedor"})
        Me.cmb_pesquisa.Location = New System.Drawing.Point(82, 8)
        Me.cmb_pesquisa.Name = "cmb_pesquisa"
        Me.cmb_pesquisa.Size = New System.Drawing.Size(139, 21)
        Me.cmb_pesquisa.TabIndex = 1
        '
        'txt_pesquisa
        '
        Me.txt_pesquisa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_pesquisa.Location = New System.Drawing.Point(236, 9)
        Me.txt_pesquisa.Name = "txt_pesquisa"
        Me.txt_pesquisa.Size = New System.Drawing.Size(758, 20)
        Me.txt_pesquisa.TabIndex = 2
        '
        'dbg_pesquisa
        '
        Me.dbg_pesquisa.BackgroundColor = System.Drawing.Color.White
        Me.dbg_pesquisa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_pesquisa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.data_cadastro, Me.id_produto, Me.descricao_produto, Me.pn, Me.sn, Me.Id_fornecedor, Me.razao_social, Me.defeito, Me.status, Me.observacao, Me.id_interno})
        Me.dbg_pesquisa.Location = New System.Drawing.Point(15, 36)
        Me.dbg_pesquisa.Name = "dbg_pesquisa"
        Me.dbg_pesquisa.RowHeadersVisible = False
        Me.dbg_pesquisa.Size = New System.Drawing.Size(979, 421)
        Me.dbg_pesquisa.TabIndex = 3
        '
        'data_cadastro
        '
        Me.data_cadastro.HeaderText = "Dt.Cadastro"
        Me.data_cadastro.Name = "data_cadastro"
        '
        'id_produto
        '
        Me.id_produto.HeaderText = "Id Prod."
        Me.id_produto.Name = "id_produto"
        '
        'descricao_produto
        '
        Me.descricao_produto.HeaderText = "Descricao Produto"
        Me.descricao_produto.Name = "descricao_produto"
        '
        'pn
        '
        Me.pn.HeaderText = "PN"
        Me.pn.Name = "pn"
        '
        'sn
        '
        Me.sn.HeaderText = "SN"
        Me.sn.Name = "sn"
        '
        'Id_fornecedor
        '
        Me.Id_fornecedor.HeaderText = "Id Forn"
        Me.Id_fornecedor.Name = "Id_fornecedor"
        '
        'razao_social
        '
        Me.razao_social.HeaderText = "Razao Social"
        Me.razao_social.Name = "razao_social"
        '
        'defeito
        '
        Me.defeito.HeaderText = "Defeito"
        Me.defeito.Name = "defeito"
        '
        'status
        '
        Me.status.HeaderText = "Status"
        Me.status.Name = "status"
        '
        'observacao
        '
        Me.observacao.HeaderText = "Observacao"
        Me.observacao.Name = "observacao"
        '
        'id_interno
        '
        Me.id_interno.HeaderText = "ID Interno"
        Me.id_interno.Name = "id_interno"
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.bt_sair.Location = New System.Drawing.Point(842, 465)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(152, 50)
        Me.bt_sair.TabIndex = 14
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'frm_pesq_rma
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1005, 521)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.dbg_pesquisa)
        Me.Controls.Add(Me.txt_pesquisa)
        Me.Controls.Add(Me.cmb_pesquisa)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(262, 1)
        Me.Name = "frm_pesq_rma"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa de RMA"
        CType(Me.dbg_pesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmb_pesquisa As System.Windows.Forms.ComboBox
    Friend WithEvents txt_pesquisa As System.Windows.Forms.TextBox
    Friend WithEvents dbg_pesquisa As System.Windows.Forms.DataGridView
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents data_cadastro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id_produto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descricao_produto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id_fornecedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents razao_social As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents defeito As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents observacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id_interno As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
