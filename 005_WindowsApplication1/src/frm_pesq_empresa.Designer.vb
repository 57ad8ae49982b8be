<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_empresa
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
    Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Me.dbg_empresa = New System.Windows.Forms.DataGridView()
    Me.Codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.RazaoSocial = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.CNPJ = New System.Windows.Forms.DataGridViewTextBoxColumn()
    CType(Me.dbg_empresa, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'dbg_empresa
    '
    Me.dbg_empresa.BackgroundColor = System.Drawing.Color.White
    Me.dbg_empresa.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
    Me.dbg_empresa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dbg_empresa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Codigo, Me.RazaoSocial, Me.CNPJ})
    Me.dbg_empresa.Location = New System.Drawing.Point(329, 151)
    Me.dbg_empresa.Name = "dbg_empresa"
    Me.dbg_empresa.Size = New System.Drawing.Size(596, 245)
    Me.dbg_empresa.TabIndex = 0
    '
    'Codigo
    '
    DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Codigo.DefaultCellStyle = DataGridViewCellStyle5
    Me.Codigo.HeaderText = "Codigo"
    Me.Codigo.Name = "Codigo"
    Me.Codigo.Width = 60
    '
    'RazaoSocial
    '
    DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.RazaoSocial.DefaultCellStyle = DataGridViewCellStyle6
    Me.RazaoSocial.HeaderText = "Razão Social"
    Me.RazaoSocial.Name = "RazaoSocial"
    Me.RazaoSocial.Width = 360
    '
    'CNPJ
    '
    DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CNPJ.DefaultCellStyle = DataGridViewCellStyle7
    Me.CNPJ.HeaderText = "CNPJ"
    Me.CNPJ.Name = "CNPJ"
    Me.CNPJ.Width = 130
    '
    'frm_pesq_empresa
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.White
    Me.ClientSize = New System.Drawing.Size(1266, 641)
    Me.Controls.Add(Me.dbg_empresa)
    Me.Name = "frm_pesq_empresa"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Pesquisa Empresa"
    CType(Me.dbg_empresa, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents dbg_empresa As System.Windows.Forms.DataGridView
  Friend WithEvents Codigo As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents RazaoSocial As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents CNPJ As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
