<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_concorrente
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
        Me.dbg_concorrente = New System.Windows.Forms.DataGridView()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.Concorrente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.quantidade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dbg_concorrente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dbg_concorrente
        '
        Me.dbg_concorrente.BackgroundColor = System.Drawing.Color.White
        Me.dbg_concorrente.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_concorrente.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_concorrente.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Concorrente, Me.quantidade})
        Me.dbg_concorrente.Location = New System.Drawing.Point(21, 19)
        Me.dbg_concorrente.Name = "dbg_concorrente"
        Me.dbg_concorrente.RowHeadersVisible = False
        Me.dbg_concorrente.Size = New System.Drawing.Size(495, 493)
        Me.dbg_concorrente.TabIndex = 0
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(392, 528)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(125, 43)
        Me.bt_sair.TabIndex = 10
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'Concorrente
        '
        Me.Concorrente.HeaderText = "Concorrente"
        Me.Concorrente.Name = "Concorrente"
        Me.Concorrente.Width = 438
        '
        'quantidade
        '
        Me.quantidade.HeaderText = "Qtde."
        Me.quantidade.Name = "quantidade"
        Me.quantidade.Width = 50
        '
        'frm_pesq_concorrente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(532, 584)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.dbg_concorrente)
        Me.Name = "frm_pesq_concorrente"
        Me.Text = "Números da concorrencia"
        CType(Me.dbg_concorrente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dbg_concorrente As DataGridView
    Friend WithEvents bt_sair As Button
    Friend WithEvents Concorrente As DataGridViewTextBoxColumn
    Friend WithEvents quantidade As DataGridViewTextBoxColumn
End Class
