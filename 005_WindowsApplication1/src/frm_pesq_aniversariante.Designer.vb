<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_aniversariante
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
        Me.dbg_aniversariante = New System.Windows.Forms.DataGridView()
        Me.bt_pesquisar_aniversariantes = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_mes = New System.Windows.Forms.TextBox()
        Me.txt_dia = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Nome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataNascimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Telefone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Celular = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Email = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataCadastro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dbg_aniversariante, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dbg_aniversariante
        '
        Me.dbg_aniversariante.BackgroundColor = System.Drawing.Color.White
        Me.dbg_aniversariante.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_aniversariante.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_aniversariante.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Nome, Me.DataNascimento, Me.Telefone, Me.Celular, Me.Email, Me.DataCadastro})
        Me.dbg_aniversariante.Location = New System.Drawing.Point(23, 51)
        Me.dbg_aniversariante.Name = "dbg_aniversariante"
        Me.dbg_aniversariante.RowHeadersVisible = False
        Me.dbg_aniversariante.Size = New System.Drawing.Size(1287, 552)
        Me.dbg_aniversariante.TabIndex = 11
        '
        'bt_pesquisar_aniversariantes
        '
        Me.bt_pesquisar_aniversariantes.BackColor = System.Drawing.Color.SlateGray
        Me.bt_pesquisar_aniversariantes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar_aniversariantes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar_aniversariantes.ForeColor = System.Drawing.Color.White
        Me.bt_pesquisar_aniversariantes.Location = New System.Drawing.Point(273, 12)
        Me.bt_pesquisar_aniversariantes.Name = "bt_pesquisar_aniversariantes"
        Me.bt_pesquisar_aniversariantes.Size = New System.Drawing.Size(92, 23)
        Me.bt_pesquisar_aniversariantes.TabIndex = 10
        Me.bt_pesquisar_aniversariantes.Text = "Pesquisar"
        Me.bt_pesquisar_aniversariantes.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bt_pesquisar_aniversariantes.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(209, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(12, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "/"
        '
        'txt_mes
        '
        Me.txt_mes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_mes.Location = New System.Drawing.Point(222, 13)
        Me.txt_mes.MaxLength = 2
        Me.txt_mes.Name = "txt_mes"
        Me.txt_mes.Size = New System.Drawing.Size(45, 21)
        Me.txt_mes.TabIndex = 8
        '
        'txt_dia
        '
        Me.txt_dia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_dia.Location = New System.Drawing.Point(162, 13)
        Me.txt_dia.MaxLength = 2
        Me.txt_dia.Name = "txt_dia"
        Me.txt_dia.Size = New System.Drawing.Size(45, 21)
        Me.txt_dia.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(26, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(132, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Data de Aniversário"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SlateGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(371, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "Sair"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Nome
        '
        Me.Nome.HeaderText = "Nome"
        Me.Nome.Name = "Nome"
        Me.Nome.Width = 448
        '
        'DataNascimento
        '
        Me.DataNascimento.HeaderText = "Data Nascimento"
        Me.DataNascimento.Name = "DataNascimento"
        Me.DataNascimento.Width = 120
        '
        'Telefone
        '
        Me.Telefone.HeaderText = "Telefone"
        Me.Telefone.Name = "Telefone"
        Me.Telefone.Width = 120
        '
        'Celular
        '
        Me.Celular.HeaderText = "Celular"
        Me.Celular.Name = "Celular"
        Me.Celular.Width = 120
        '
        'Email
        '
        Me.Email.HeaderText = "Email"
        Me.Email.Name = "Email"
        Me.Email.Width = 474
        '
        'DataCadastro
        '
        Me.DataCadastro.HeaderText = "Column1"
        Me.DataCadastro.Name = "DataCadastro"
        Me.DataCadastro.Visible = False
        '
        'frm_pesq_aniversariante
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1324, 614)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.dbg_aniversariante)
        Me.Controls.Add(Me.bt_pesquisar_aniversariantes)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt_mes)
        Me.Controls.Add(Me.txt_dia)
        Me.Controls.Add(Me.Label3)
        Me.Name = "frm_pesq_aniversariante"
        Me.Text = "Pesquisa aniversariante"
        CType(Me.dbg_aniversariante, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dbg_aniversariante As System.Windows.Forms.DataGridView
    Friend WithEvents bt_pesquisar_aniversariantes As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_mes As System.Windows.Forms.TextBox
    Friend WithEvents txt_dia As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Nome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataNascimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Telefone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Celular As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Email As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataCadastro As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
