<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_ambiente_condominio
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
        Me.dbg_ambiente_condominio = New System.Windows.Forms.DataGridView()
        Me.Venda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ambiente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Valor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.complemento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bt_sair = New System.Windows.Forms.Button()
        CType(Me.dbg_ambiente_condominio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dbg_ambiente_condominio
        '
        Me.dbg_ambiente_condominio.BackgroundColor = System.Drawing.Color.White
        Me.dbg_ambiente_condominio.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_ambiente_condominio.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_ambiente_condominio.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Venda, Me.Ambiente, Me.Valor, Me.complemento})
        Me.dbg_ambiente_condominio.Location = New System.Drawing.Point(261, 137)
        Me.dbg_ambiente_condominio.Name = "dbg_ambiente_condominio"
        Me.dbg_ambiente_condominio.Size = New System.Drawing.Size(577, 297)
        Me.dbg_ambiente_condominio.TabIndex = 0
        '
        'Venda
        '
        Me.Venda.HeaderText = "venda"
        Me.Venda.Name = "Venda"
        '
        'Ambiente
        '
        Me.Ambiente.HeaderText = "ambiente"
        Me.Ambiente.Name = "Ambiente"
        '
        'Valor
        '
        Me.Valor.HeaderText = "valor"
        Me.Valor.Name = "Valor"
        '
        'complemento
        '
        Me.complemento.HeaderText = "complemento"
        Me.complemento.Name = "complemento"
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(703, 440)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 11
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'frm_pesq_ambiente_condominio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1239, 639)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.dbg_ambiente_condominio)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_pesq_ambiente_condominio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Pesquisa de ambiente de condominio."
        CType(Me.dbg_ambiente_condominio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dbg_ambiente_condominio As System.Windows.Forms.DataGridView
    Friend WithEvents Venda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ambiente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Valor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents complemento As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
