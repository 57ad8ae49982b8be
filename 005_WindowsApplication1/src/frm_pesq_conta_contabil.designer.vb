<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_conta_contabil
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
        Me.dbg_conta_contabil = New System.Windows.Forms.DataGridView()
        Me.id_conta_contabil = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao_conta_contabil = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_historico_conta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao_historico_conta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bt_sair = New System.Windows.Forms.Button()
        CType(Me.dbg_conta_contabil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dbg_conta_contabil
        '
        Me.dbg_conta_contabil.BackgroundColor = System.Drawing.Color.White
        Me.dbg_conta_contabil.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_conta_contabil.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_conta_contabil.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_conta_contabil, Me.descricao_conta_contabil, Me.id_historico_conta, Me.descricao_historico_conta})
        Me.dbg_conta_contabil.Location = New System.Drawing.Point(148, 12)
        Me.dbg_conta_contabil.Name = "dbg_conta_contabil"
        Me.dbg_conta_contabil.RowHeadersVisible = False
        Me.dbg_conta_contabil.Size = New System.Drawing.Size(702, 380)
        Me.dbg_conta_contabil.TabIndex = 0
        '
        'id_conta_contabil
        '
        Me.id_conta_contabil.HeaderText = "Id Ct Contabil"
        Me.id_conta_contabil.Name = "id_conta_contabil"
        '
        'descricao_conta_contabil
        '
        Me.descricao_conta_contabil.HeaderText = "Descrição conta contábil"
        Me.descricao_conta_contabil.Name = "descricao_conta_contabil"
        '
        'id_historico_conta
        '
        Me.id_historico_conta.HeaderText = "Id Hist. Conta"
        Me.id_historico_conta.Name = "id_historico_conta"
        '
        'descricao_historico_conta
        '
        Me.descricao_historico_conta.HeaderText = "Descrição Historico Conta"
        Me.descricao_historico_conta.Name = "descricao_historico_conta"
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(7, 12)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 7
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'frm_pesq_conta_contabil
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(860, 402)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.dbg_conta_contabil)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_pesq_conta_contabil"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa de Conta Contabil"
        CType(Me.dbg_conta_contabil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dbg_conta_contabil As System.Windows.Forms.DataGridView
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents id_conta_contabil As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descricao_conta_contabil As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id_historico_conta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descricao_historico_conta As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
