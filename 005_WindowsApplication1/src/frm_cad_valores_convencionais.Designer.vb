<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_valores_convencionais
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cad_valores_convencionais))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txt_valor_promob = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_id_interno = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dbg_produto = New System.Windows.Forms.DataGridView()
        Me.IDVenda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdInterno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        CType(Me.dbg_produto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.txt_valor_promob)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txt_id_interno)
        Me.Panel1.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.SlateGray
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SlateGray
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'txt_valor_promob
        '
        resources.ApplyResources(Me.txt_valor_promob, "txt_valor_promob")
        Me.txt_valor_promob.Name = "txt_valor_promob"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Name = "Label2"
        '
        'txt_id_interno
        '
        resources.ApplyResources(Me.txt_id_interno, "txt_id_interno")
        Me.txt_id_interno.Name = "txt_id_interno"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Name = "Label1"
        '
        'dbg_produto
        '
        Me.dbg_produto.BackgroundColor = System.Drawing.Color.White
        Me.dbg_produto.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_produto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_produto.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDVenda, Me.IdInterno, Me.Produto})
        resources.ApplyResources(Me.dbg_produto, "dbg_produto")
        Me.dbg_produto.Name = "dbg_produto"
        '
        'IDVenda
        '
        resources.ApplyResources(Me.IDVenda, "IDVenda")
        Me.IDVenda.Name = "IDVenda"
        '
        'IdInterno
        '
        resources.ApplyResources(Me.IdInterno, "IdInterno")
        Me.IdInterno.Name = "IdInterno"
        '
        'Produto
        '
        resources.ApplyResources(Me.Produto, "Produto")
        Me.Produto.Name = "Produto"
        '
        'frm_cad_valores_convencionais
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.dbg_produto)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frm_cad_valores_convencionais"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dbg_produto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents txt_valor_promob As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txt_id_interno As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents dbg_produto As DataGridView
    Friend WithEvents IDVenda As DataGridViewTextBoxColumn
    Friend WithEvents IdInterno As DataGridViewTextBoxColumn
    Friend WithEvents Produto As DataGridViewTextBoxColumn
End Class
