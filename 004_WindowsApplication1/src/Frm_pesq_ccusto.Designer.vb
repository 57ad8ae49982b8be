<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_ccusto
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
        Me.txt_pesquisa = New System.Windows.Forms.TextBox
        Me.dbg_ccusto = New System.Windows.Forms.DataGridView
        Me.Código = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Descrição = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bt_sair = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        CType(Me.dbg_ccusto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt_pesquisa
        '
        Me.txt_pesquisa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_pesquisa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_pesquisa.Location = New System.Drawing.Point(10, 13)
        Me.txt_pesquisa.Name = "txt_pesquisa"
        Me.txt_pesquisa.Size = New System.Drawing.Size(532, 20)
        Me.txt_pesquisa.TabIndex = 0
        '
        'dbg_ccusto
        '
        Me.dbg_ccusto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_ccusto.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Código, Me.Descrição})
        Me.dbg_ccusto.Location = New System.Drawing.Point(12, 39)
        Me.dbg_ccusto.Name = "dbg_ccusto"
        Me.dbg_ccusto.Size = New System.Drawing.Size(530, 415)
        Me.dbg_ccusto.TabIndex = 1
        '
        'Código
        '
        Me.Código.HeaderText = "ID.C. Custo"
        Me.Código.Name = "Código"
        '
        'Descrição
        '
        Me.Descrição.HeaderText = "Descição Centro de Custo"
        Me.Descrição.Name = "Descrição"
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.White
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(193, 13)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(141, 46)
        Me.bt_sair.TabIndex = 15
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Location = New System.Drawing.Point(10, 460)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(532, 71)
        Me.Panel1.TabIndex = 16
        '
        'frm_pesq_ccusto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(558, 536)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dbg_ccusto)
        Me.Controls.Add(Me.txt_pesquisa)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(262, 1)
        Me.Name = "frm_pesq_ccusto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa de Centro de Custo"
        CType(Me.dbg_ccusto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_pesquisa As System.Windows.Forms.TextBox
    Friend WithEvents dbg_ccusto As System.Windows.Forms.DataGridView
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents Código As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descrição As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

End Class
