<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_ambientes_sem_valor_promob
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle10 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lbl_mensagem = New System.Windows.Forms.Label()
        Me.dbg_pesquisa = New System.Windows.Forms.DataGridView()
        Me.Ambiente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_venda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_venda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_interno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.dbg_pesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(288, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Produtos em valor do Promob"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SlateGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(657, 401)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(135, 40)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Sair"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'lbl_mensagem
        '
        Me.lbl_mensagem.AutoSize = True
        Me.lbl_mensagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_mensagem.Location = New System.Drawing.Point(10, 44)
        Me.lbl_mensagem.Name = "lbl_mensagem"
        Me.lbl_mensagem.Size = New System.Drawing.Size(55, 16)
        Me.lbl_mensagem.TabIndex = 2
        Me.lbl_mensagem.Text = "Label2"
        '
        'dbg_pesquisa
        '
        Me.dbg_pesquisa.BackgroundColor = System.Drawing.Color.White
        Me.dbg_pesquisa.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_pesquisa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_pesquisa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Ambiente, Me.valor_venda, Me.id_venda, Me.id_interno})
        Me.dbg_pesquisa.Location = New System.Drawing.Point(13, 101)
        Me.dbg_pesquisa.Name = "dbg_pesquisa"
        Me.dbg_pesquisa.RowHeadersVisible = False
        Me.dbg_pesquisa.Size = New System.Drawing.Size(775, 290)
        Me.dbg_pesquisa.TabIndex = 3
        '
        'Ambiente
        '
        Me.Ambiente.HeaderText = "Ambiente"
        Me.Ambiente.Name = "Ambiente"
        Me.Ambiente.Width = 400
        '
        'valor_venda
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.valor_venda.DefaultCellStyle = DataGridViewCellStyle10
        Me.valor_venda.HeaderText = "Valor de Venda"
        Me.valor_venda.Name = "valor_venda"
        Me.valor_venda.Width = 160
        '
        'id_venda
        '
        Me.id_venda.HeaderText = "Id Venda"
        Me.id_venda.Name = "id_venda"
        '
        'id_interno
        '
        Me.id_interno.HeaderText = "Id Interno"
        Me.id_interno.Name = "id_interno"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(620, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Acima de 5 produtos sem informar o valor do PROMOB, a tela de venda será bloquead" &
    "a."
        '
        'frm_pesq_ambientes_sem_valor_promob
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dbg_pesquisa)
        Me.Controls.Add(Me.lbl_mensagem)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frm_pesq_ambientes_sem_valor_promob"
        CType(Me.dbg_pesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lbl_mensagem As System.Windows.Forms.Label
    Friend WithEvents dbg_pesquisa As DataGridView
    Friend WithEvents Ambiente As DataGridViewTextBoxColumn
    Friend WithEvents valor_venda As DataGridViewTextBoxColumn
    Friend WithEvents id_venda As DataGridViewTextBoxColumn
    Friend WithEvents id_interno As DataGridViewTextBoxColumn
    Friend WithEvents Label2 As Label
End Class
