<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_conta_historico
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
        Me.dbg_historico_conta = New System.Windows.Forms.DataGridView()
        Me.id_historico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.deb_cred = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bt_sair = New System.Windows.Forms.Button()
        CType(Me.dbg_historico_conta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dbg_historico_conta
        '
        Me.dbg_historico_conta.BackgroundColor = System.Drawing.Color.White
        Me.dbg_historico_conta.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_historico_conta.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_historico, Me.descricao, Me.deb_cred})
        Me.dbg_historico_conta.Location = New System.Drawing.Point(158, 12)
        Me.dbg_historico_conta.Name = "dbg_historico_conta"
        Me.dbg_historico_conta.RowHeadersVisible = False
        Me.dbg_historico_conta.Size = New System.Drawing.Size(537, 310)
        Me.dbg_historico_conta.TabIndex = 0
        '
        'id_historico
        '
        Me.id_historico.HeaderText = "Id"
        Me.id_historico.Name = "id_historico"
        '
        'descricao
        '
        Me.descricao.HeaderText = "Descrição"
        Me.descricao.Name = "descricao"
        '
        'deb_cred
        '
        Me.deb_cred.HeaderText = "Deb/Cred"
        Me.deb_cred.Name = "deb_cred"
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(12, 12)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 7
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'frm_pesq_conta_historico
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(710, 335)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.dbg_historico_conta)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_pesq_conta_historico"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa de Historico de Conta"
        CType(Me.dbg_historico_conta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dbg_historico_conta As System.Windows.Forms.DataGridView
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents id_historico As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descricao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents deb_cred As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
