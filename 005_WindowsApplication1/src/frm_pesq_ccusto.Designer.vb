<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_ccusto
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
    Friend WithEvents txt_pesquisa As System.Windows.Forms.TextBox
    Friend WithEvents dbg_ccusto As System.Windows.Forms.DataGridView
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Private components As System.ComponentModel.IContainer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Código As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descrição As System.Windows.Forms.DataGridViewTextBoxColumn

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txt_pesquisa = New System.Windows.Forms.TextBox()
        Me.dbg_ccusto = New System.Windows.Forms.DataGridView()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Código = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrição = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dbg_ccusto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txt_pesquisa
        '
        Me.txt_pesquisa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_pesquisa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_pesquisa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_pesquisa.Location = New System.Drawing.Point(165, 12)
        Me.txt_pesquisa.Name = "txt_pesquisa"
        Me.txt_pesquisa.Size = New System.Drawing.Size(470, 20)
        Me.txt_pesquisa.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txt_pesquisa, "Digite o centro de custo. Depois dê enter para realização da pesquisa.")
        '
        'dbg_ccusto
        '
        Me.dbg_ccusto.BackgroundColor = System.Drawing.Color.White
        Me.dbg_ccusto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dbg_ccusto.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_ccusto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_ccusto.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Código, Me.Descrição})
        Me.dbg_ccusto.Location = New System.Drawing.Point(165, 38)
        Me.dbg_ccusto.Name = "dbg_ccusto"
        Me.dbg_ccusto.RowHeadersVisible = False
        Me.dbg_ccusto.Size = New System.Drawing.Size(470, 283)
        Me.dbg_ccusto.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.dbg_ccusto, "Clique duas vezes sobre o código para carregar a pesquisa")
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
        Me.bt_sair.TabIndex = 15
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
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
        Me.Descrição.Width = 365
        '
        'frm_pesq_ccusto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(650, 335)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.dbg_ccusto)
        Me.Controls.Add(Me.txt_pesquisa)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_pesq_ccusto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Pesquisa de Centro de Custo"
        CType(Me.dbg_ccusto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
