<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_pesq_acompanha_atendimento
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
        Me.dbg_atendimento = New System.Windows.Forms.DataGridView()
        Me.IdAtendimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Empresa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lst_itens = New System.Windows.Forms.ListView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lbl_vendedor = New System.Windows.Forms.Label()
        Me.lbl_atendente = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl_venda_nr = New System.Windows.Forms.Label()
        Me.lbl_telefone = New System.Windows.Forms.Label()
        Me.lbl_email = New System.Windows.Forms.Label()
        Me.lbl_nome = New System.Windows.Forms.Label()
        Me.lbl_data_atendimento = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnl_grava_histórico = New System.Windows.Forms.Panel()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.txt_historico = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        CType(Me.dbg_atendimento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnl_grava_histórico.SuspendLayout()
        Me.SuspendLayout()
        '
        'dbg_atendimento
        '
        Me.dbg_atendimento.BackgroundColor = System.Drawing.Color.White
        Me.dbg_atendimento.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_atendimento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_atendimento.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdAtendimento, Me.Data, Me.Cliente, Me.Status, Me.Empresa})
        Me.dbg_atendimento.Location = New System.Drawing.Point(12, 12)
        Me.dbg_atendimento.Name = "dbg_atendimento"
        Me.dbg_atendimento.RowHeadersVisible = False
        Me.dbg_atendimento.Size = New System.Drawing.Size(593, 620)
        Me.dbg_atendimento.TabIndex = 0
        '
        'IdAtendimento
        '
        Me.IdAtendimento.HeaderText = "ID"
        Me.IdAtendimento.Name = "IdAtendimento"
        Me.IdAtendimento.Width = 70
        '
        'Data
        '
        Me.Data.HeaderText = "Data"
        Me.Data.Name = "Data"
        Me.Data.Width = 81
        '
        'Cliente
        '
        Me.Cliente.HeaderText = "Cliente"
        Me.Cliente.Name = "Cliente"
        Me.Cliente.Width = 268
        '
        'Status
        '
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.Width = 70
        '
        'Empresa
        '
        Me.Empresa.HeaderText = "Emp"
        Me.Empresa.Name = "Empresa"
        Me.Empresa.Width = 44
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.lst_itens)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.lbl_vendedor)
        Me.Panel1.Controls.Add(Me.lbl_atendente)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.lbl_venda_nr)
        Me.Panel1.Controls.Add(Me.lbl_telefone)
        Me.Panel1.Controls.Add(Me.lbl_email)
        Me.Panel1.Controls.Add(Me.lbl_nome)
        Me.Panel1.Controls.Add(Me.lbl_data_atendimento)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(612, 13)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(706, 619)
        Me.Panel1.TabIndex = 1
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.SteelBlue
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(236, 288)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(143, 29)
        Me.Button3.TabIndex = 18
        Me.Button3.Text = "Informar Histórico"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.SteelBlue
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(117, 288)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(113, 29)
        Me.Button2.TabIndex = 17
        Me.Button2.Text = "Ver Histórico"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'lst_itens
        '
        Me.lst_itens.Location = New System.Drawing.Point(30, 326)
        Me.lst_itens.Name = "lst_itens"
        Me.lst_itens.Size = New System.Drawing.Size(654, 272)
        Me.lst_itens.TabIndex = 16
        Me.lst_itens.UseCompatibleStateImageBehavior = False
        Me.lst_itens.View = System.Windows.Forms.View.List
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SteelBlue
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(315, 252)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(113, 29)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "Ver Itens"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'lbl_vendedor
        '
        Me.lbl_vendedor.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_vendedor.Location = New System.Drawing.Point(186, 219)
        Me.lbl_vendedor.Name = "lbl_vendedor"
        Me.lbl_vendedor.Size = New System.Drawing.Size(498, 16)
        Me.lbl_vendedor.TabIndex = 14
        '
        'lbl_atendente
        '
        Me.lbl_atendente.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_atendente.Location = New System.Drawing.Point(186, 184)
        Me.lbl_atendente.Name = "lbl_atendente"
        Me.lbl_atendente.Size = New System.Drawing.Size(498, 16)
        Me.lbl_atendente.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(27, 219)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 16)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Vendedor"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(27, 184)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 16)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Atendente"
        '
        'lbl_venda_nr
        '
        Me.lbl_venda_nr.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_venda_nr.Location = New System.Drawing.Point(186, 254)
        Me.lbl_venda_nr.Name = "lbl_venda_nr"
        Me.lbl_venda_nr.Size = New System.Drawing.Size(122, 16)
        Me.lbl_venda_nr.TabIndex = 10
        '
        'lbl_telefone
        '
        Me.lbl_telefone.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_telefone.Location = New System.Drawing.Point(186, 145)
        Me.lbl_telefone.Name = "lbl_telefone"
        Me.lbl_telefone.Size = New System.Drawing.Size(498, 16)
        Me.lbl_telefone.TabIndex = 9
        '
        'lbl_email
        '
        Me.lbl_email.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_email.Location = New System.Drawing.Point(186, 106)
        Me.lbl_email.Name = "lbl_email"
        Me.lbl_email.Size = New System.Drawing.Size(498, 16)
        Me.lbl_email.TabIndex = 8
        '
        'lbl_nome
        '
        Me.lbl_nome.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_nome.Location = New System.Drawing.Point(186, 68)
        Me.lbl_nome.Name = "lbl_nome"
        Me.lbl_nome.Size = New System.Drawing.Size(498, 23)
        Me.lbl_nome.TabIndex = 7
        '
        'lbl_data_atendimento
        '
        Me.lbl_data_atendimento.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_data_atendimento.Location = New System.Drawing.Point(186, 28)
        Me.lbl_data_atendimento.Name = "lbl_data_atendimento"
        Me.lbl_data_atendimento.Size = New System.Drawing.Size(100, 23)
        Me.lbl_data_atendimento.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(27, 294)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 16)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Histórico"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(27, 254)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Nr. Venda"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(27, 145)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Telefone"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(27, 106)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Email"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(27, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Nome"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(27, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Data de atendimento"
        '
        'pnl_grava_histórico
        '
        Me.pnl_grava_histórico.BackColor = System.Drawing.Color.White
        Me.pnl_grava_histórico.Controls.Add(Me.Button5)
        Me.pnl_grava_histórico.Controls.Add(Me.Button4)
        Me.pnl_grava_histórico.Controls.Add(Me.txt_historico)
        Me.pnl_grava_histórico.Controls.Add(Me.Label9)
        Me.pnl_grava_histórico.Location = New System.Drawing.Point(337, 153)
        Me.pnl_grava_histórico.Name = "pnl_grava_histórico"
        Me.pnl_grava_histórico.Size = New System.Drawing.Size(591, 297)
        Me.pnl_grava_histórico.TabIndex = 2
        Me.pnl_grava_histórico.Visible = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.SteelBlue
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(281, 249)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(143, 29)
        Me.Button5.TabIndex = 20
        Me.Button5.Text = "Gravar Histórico"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.SteelBlue
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(430, 249)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(143, 29)
        Me.Button4.TabIndex = 19
        Me.Button4.Text = "Sair"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'txt_historico
        '
        Me.txt_historico.Location = New System.Drawing.Point(23, 45)
        Me.txt_historico.Multiline = True
        Me.txt_historico.Name = "txt_historico"
        Me.txt_historico.Size = New System.Drawing.Size(550, 185)
        Me.txt_historico.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(20, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 16)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Histórico"
        '
        'frm_pesq_acompanha_atendimento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1330, 750)
        Me.Controls.Add(Me.pnl_grava_histórico)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dbg_atendimento)
        Me.KeyPreview = True
        Me.Name = "frm_pesq_acompanha_atendimento"
        Me.Text = "Pesquisa Acompanhamento de Atendimento"
        CType(Me.dbg_atendimento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnl_grava_histórico.ResumeLayout(False)
        Me.pnl_grava_histórico.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dbg_atendimento As DataGridView
    Friend WithEvents Panel1 As Panel
    Friend WithEvents lbl_venda_nr As Label
    Friend WithEvents lbl_telefone As Label
    Friend WithEvents lbl_email As Label
    Friend WithEvents lbl_nome As Label
    Friend WithEvents lbl_data_atendimento As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lbl_vendedor As Label
    Friend WithEvents lbl_atendente As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents lst_itens As ListView
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents pnl_grava_histórico As Panel
    Friend WithEvents Button5 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents txt_historico As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents IdAtendimento As DataGridViewTextBoxColumn
    Friend WithEvents Data As DataGridViewTextBoxColumn
    Friend WithEvents Cliente As DataGridViewTextBoxColumn
    Friend WithEvents Status As DataGridViewTextBoxColumn
    Friend WithEvents Empresa As DataGridViewTextBoxColumn
End Class
