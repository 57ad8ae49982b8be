<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_arquiteto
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
        Me.dg_pesquisa = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Classe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Municipio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Profissional = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Trabalho = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Parceria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Indicacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fechada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Aberto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txt_pesquisa = New System.Windows.Forms.TextBox()
        Me.cmb_pesquisa = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bt_pesquisa = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        CType(Me.dg_pesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dg_pesquisa
        '
        Me.dg_pesquisa.BackgroundColor = System.Drawing.Color.White
        Me.dg_pesquisa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg_pesquisa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column9, Me.Column10, Me.Classe, Me.Municipio, Me.Profissional, Me.Trabalho, Me.Parceria, Me.Indicacao, Me.Fechada, Me.Aberto, Me.Status})
        Me.dg_pesquisa.Location = New System.Drawing.Point(15, 38)
        Me.dg_pesquisa.Name = "dg_pesquisa"
        Me.dg_pesquisa.RowHeadersVisible = False
        Me.dg_pesquisa.Size = New System.Drawing.Size(1324, 541)
        Me.dg_pesquisa.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "Codigo"
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        Me.Column2.HeaderText = "Nome"
        Me.Column2.Name = "Column2"
        '
        'Column9
        '
        Me.Column9.HeaderText = "Telefone"
        Me.Column9.Name = "Column9"
        '
        'Column10
        '
        Me.Column10.HeaderText = "Celular"
        Me.Column10.Name = "Column10"
        '
        'Classe
        '
        Me.Classe.HeaderText = "Cls"
        Me.Classe.Name = "Classe"
        '
        'Municipio
        '
        Me.Municipio.HeaderText = "Município"
        Me.Municipio.Name = "Municipio"
        '
        'Profissional
        '
        Me.Profissional.HeaderText = "Profissional"
        Me.Profissional.Name = "Profissional"
        '
        'Trabalho
        '
        Me.Trabalho.HeaderText = "Trabalho"
        Me.Trabalho.Name = "Trabalho"
        '
        'Parceria
        '
        Me.Parceria.HeaderText = "Parceria"
        Me.Parceria.Name = "Parceria"
        '
        'Indicacao
        '
        Me.Indicacao.HeaderText = "I"
        Me.Indicacao.Name = "Indicacao"
        '
        'Fechada
        '
        Me.Fechada.HeaderText = "F"
        Me.Fechada.Name = "Fechada"
        '
        'Aberto
        '
        Me.Aberto.HeaderText = "A"
        Me.Aberto.Name = "Aberto"
        '
        'Status
        '
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        '
        'txt_pesquisa
        '
        Me.txt_pesquisa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_pesquisa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_pesquisa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_pesquisa.Location = New System.Drawing.Point(217, 11)
        Me.txt_pesquisa.Name = "txt_pesquisa"
        Me.txt_pesquisa.Size = New System.Drawing.Size(1122, 20)
        Me.txt_pesquisa.TabIndex = 23
        '
        'cmb_pesquisa
        '
        Me.cmb_pesquisa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_pesquisa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_pesquisa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_pesquisa.FormattingEnabled = True
        Me.cmb_pesquisa.Items.AddRange(New Object() {"Codigo", "Nome", "Cidade", "UF"})
        Me.cmb_pesquisa.Location = New System.Drawing.Point(92, 10)
        Me.cmb_pesquisa.Name = "cmb_pesquisa"
        Me.cmb_pesquisa.Size = New System.Drawing.Size(119, 21)
        Me.cmb_pesquisa.TabIndex = 22
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Pesquisar por:"
        '
        'bt_pesquisa
        '
        Me.bt_pesquisa.BackColor = System.Drawing.Color.SlateGray
        Me.bt_pesquisa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisa.ForeColor = System.Drawing.Color.White
        Me.bt_pesquisa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisa.Location = New System.Drawing.Point(1066, 586)
        Me.bt_pesquisa.Name = "bt_pesquisa"
        Me.bt_pesquisa.Size = New System.Drawing.Size(135, 45)
        Me.bt_pesquisa.TabIndex = 25
        Me.bt_pesquisa.Text = "Pesquisar"
        Me.bt_pesquisa.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(1204, 585)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 26
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'frm_pesq_arquiteto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1351, 680)
        Me.ControlBox = False
        Me.Controls.Add(Me.bt_pesquisa)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.txt_pesquisa)
        Me.Controls.Add(Me.cmb_pesquisa)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dg_pesquisa)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_pesq_arquiteto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Pesquisa de Arquiteto"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dg_pesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dg_pesquisa As DataGridView
    Friend WithEvents txt_pesquisa As TextBox
    Friend WithEvents cmb_pesquisa As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents bt_pesquisa As Button
    Friend WithEvents bt_sair As Button
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
    Friend WithEvents Classe As DataGridViewTextBoxColumn
    Friend WithEvents Municipio As DataGridViewTextBoxColumn
    Friend WithEvents Profissional As DataGridViewTextBoxColumn
    Friend WithEvents Trabalho As DataGridViewTextBoxColumn
    Friend WithEvents Parceria As DataGridViewTextBoxColumn
    Friend WithEvents Indicacao As DataGridViewTextBoxColumn
    Friend WithEvents Fechada As DataGridViewTextBoxColumn
    Friend WithEvents Aberto As DataGridViewTextBoxColumn
    Friend WithEvents Status As DataGridViewTextBoxColumn
End Class
