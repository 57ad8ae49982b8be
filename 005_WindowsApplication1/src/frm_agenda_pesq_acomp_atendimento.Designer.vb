<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_agenda_pesq_acomp_atendimento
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
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.dbg_acompanhamento = New System.Windows.Forms.DataGridView()
        Me.datahist = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.comenthist = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dbg_acompanhamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.SlateGray
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.White
        Me.Button14.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button14.Location = New System.Drawing.Point(260, 582)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(135, 45)
        Me.Button14.TabIndex = 140
        Me.Button14.Text = "Sair"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'dbg_acompanhamento
        '
        Me.dbg_acompanhamento.BackgroundColor = System.Drawing.Color.White
        Me.dbg_acompanhamento.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_acompanhamento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_acompanhamento.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.datahist, Me.comenthist})
        Me.dbg_acompanhamento.Location = New System.Drawing.Point(12, 12)
        Me.dbg_acompanhamento.Name = "dbg_acompanhamento"
        Me.dbg_acompanhamento.RowHeadersVisible = False
        Me.dbg_acompanhamento.Size = New System.Drawing.Size(383, 564)
        Me.dbg_acompanhamento.TabIndex = 141
        '
        'datahist
        '
        Me.datahist.HeaderText = "Data"
        Me.datahist.Name = "datahist"
        Me.datahist.Width = 75
        '
        'comenthist
        '
        Me.comenthist.HeaderText = "Comentário"
        Me.comenthist.Name = "comenthist"
        Me.comenthist.Width = 300
        '
        'frm_agenda_pesq_acomp_atendimento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(402, 639)
        Me.Controls.Add(Me.dbg_acompanhamento)
        Me.Controls.Add(Me.Button14)
        Me.Name = "frm_agenda_pesq_acomp_atendimento"
        Me.Text = "Acompanhamento"
        CType(Me.dbg_acompanhamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Button14 As Button
    Friend WithEvents dbg_acompanhamento As DataGridView
    Friend WithEvents datahist As DataGridViewTextBoxColumn
    Friend WithEvents comenthist As DataGridViewTextBoxColumn
End Class
