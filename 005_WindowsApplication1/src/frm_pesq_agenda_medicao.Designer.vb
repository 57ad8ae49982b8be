<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_agenda_medicao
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
        Dim DataGridViewCellStyle2 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Me.dbg_medicoes = New System.Windows.Forms.DataGridView()
        Me.DataMedicao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomeVendedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomeCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Bairro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BT_SAIR = New System.Windows.Forms.Button()
        CType(Me.dbg_medicoes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dbg_medicoes
        '
        Me.dbg_medicoes.BackgroundColor = System.Drawing.Color.White
        Me.dbg_medicoes.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_medicoes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_medicoes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataMedicao, Me.NomeVendedor, Me.NomeCliente, Me.Bairro})
        Me.dbg_medicoes.Location = New System.Drawing.Point(228, 57)
        Me.dbg_medicoes.Name = "dbg_medicoes"
        Me.dbg_medicoes.Size = New System.Drawing.Size(728, 427)
        Me.dbg_medicoes.TabIndex = 0
        '
        'DataMedicao
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataMedicao.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataMedicao.HeaderText = "Data Medição"
        Me.DataMedicao.Name = "DataMedicao"
        '
        'NomeVendedor
        '
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NomeVendedor.DefaultCellStyle = DataGridViewCellStyle4
        Me.NomeVendedor.HeaderText = "Nome do Vendedor"
        Me.NomeVendedor.Name = "NomeVendedor"
        Me.NomeVendedor.Width = 200
        '
        'NomeCliente
        '
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NomeCliente.DefaultCellStyle = DataGridViewCellStyle5
        Me.NomeCliente.HeaderText = "Nome Cliente"
        Me.NomeCliente.Name = "NomeCliente"
        Me.NomeCliente.Width = 200
        '
        'Bairro
        '
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bairro.DefaultCellStyle = DataGridViewCellStyle6
        Me.Bairro.HeaderText = "Bairro"
        Me.Bairro.Name = "Bairro"
        Me.Bairro.Width = 180
        '
        'BT_SAIR
        '
        Me.BT_SAIR.BackColor = System.Drawing.Color.SlateGray
        Me.BT_SAIR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BT_SAIR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_SAIR.ForeColor = System.Drawing.Color.White
        Me.BT_SAIR.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT_SAIR.Location = New System.Drawing.Point(823, 496)
        Me.BT_SAIR.Name = "BT_SAIR"
        Me.BT_SAIR.Size = New System.Drawing.Size(135, 45)
        Me.BT_SAIR.TabIndex = 12
        Me.BT_SAIR.Text = "Sair [Esc]"
        Me.BT_SAIR.UseVisualStyleBackColor = False
        '
        'frm_pesq_agenda_medicao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1228, 730)
        Me.Controls.Add(Me.BT_SAIR)
        Me.Controls.Add(Me.dbg_medicoes)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_pesq_agenda_medicao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Medições agendadas"
        CType(Me.dbg_medicoes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dbg_medicoes As DataGridView
    Friend WithEvents BT_SAIR As Button
    Friend WithEvents DataMedicao As DataGridViewTextBoxColumn
    Friend WithEvents NomeVendedor As DataGridViewTextBoxColumn
    Friend WithEvents NomeCliente As DataGridViewTextBoxColumn
    Friend WithEvents Bairro As DataGridViewTextBoxColumn
End Class
