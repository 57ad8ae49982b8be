<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_cliente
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
    'Não o modifique com o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txt_cliente_inicial = New System.Windows.Forms.TextBox()
        Me.txt_cliente_final = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmb_cliente_inicial = New System.Windows.Forms.ComboBox()
        Me.cmb_cliente_final = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.opt_string_email = New System.Windows.Forms.RadioButton()
        Me.opt_nome_email = New System.Windows.Forms.RadioButton()
        Me.opt_completo = New System.Windows.Forms.RadioButton()
        Me.opt_resumo = New System.Windows.Forms.RadioButton()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_gerar = New System.Windows.Forms.Button()
        Me.txt_email = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Cliente inicial"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Cliente final"
        '
        'cmb_cliente_inicial
        '
        Me.cmb_cliente_inicial.FormattingEnabled = True
        Me.cmb_cliente_inicial.Location = New System.Drawing.Point(96, 9)
        Me.cmb_cliente_inicial.Name = "cmb_cliente_inicial"
        Me.cmb_cliente_inicial.Size = New System.Drawing.Size(450, 21)
        Me.cmb_cliente_inicial.TabIndex = 1
        '
        'cmb_cliente_final
        '
        Me.cmb_cliente_final.FormattingEnabled = True
        Me.cmb_cliente_final.Location = New System.Drawing.Point(94, 36)
        Me.cmb_cliente_final.Name = "cmb_cliente_final"
        Me.cmb_cliente_final.Size = New System.Drawing.Size(452, 21)
        Me.cmb_cliente_final.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.opt_string_email)
        Me.GroupBox1.Controls.Add(Me.opt_nome_email)
        Me.GroupBox1.Controls.Add(Me.opt_completo)
        Me.GroupBox1.Controls.Add(Me.opt_resumo)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(14, 63)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(644, 63)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Opção"
        '
        'opt_string_email
        '
        Me.opt_string_email.AutoSize = True
        Me.opt_string_email.Location = New System.Drawing.Point(426, 28)
        Me.opt_string_email.Name = "opt_string_email"
        Me.opt_string_email.Size = New System.Drawing.Size(55, 17)
        Me.opt_string_email.TabIndex = 7
        Me.opt_string_email.TabStop = True
        Me.opt_string_email.Text = "Email"
        Me.opt_string_email.UseVisualStyleBackColor = True
        '
        'opt_nome_email
        '
        Me.opt_nome_email.AutoSize = True
        Me.opt_nome_email.Location = New System.Drawing.Point(320, 28)
        Me.opt_nome_email.Name = "opt_nome_email"
        Me.opt_nome_email.Size = New System.Drawing.Size(100, 17)
        Me.opt_nome_email.TabIndex = 6
        Me.opt_nome_email.TabStop = True
        Me.opt_nome_email.Text = "Nome x email"
        Me.opt_nome_email.UseVisualStyleBackColor = True
        '
        'opt_completo
        '
        Me.opt_completo.AutoSize = True
        Me.opt_completo.Location = New System.Drawing.Point(237, 28)
        Me.opt_completo.Name = "opt_completo"
        Me.opt_completo.Size = New System.Drawing.Size(77, 17)
        Me.opt_completo.TabIndex = 5
        Me.opt_completo.TabStop = True
        Me.opt_completo.Text = "Completo"
        Me.opt_completo.UseVisualStyleBackColor = True
        '
        'opt_resumo
        '
        Me.opt_resumo.AutoSize = True
        Me.opt_resumo.Location = New System.Drawing.Point(152, 28)
        Me.opt_resumo.Name = "opt_resumo"
        Me.opt_resumo.Size = New System.Drawing.Size(70, 17)
        Me.opt_resumo.TabIndex = 4
        Me.opt_resumo.TabStop = True
        Me.opt_resumo.Text = "Resumo"
        Me.opt_resumo.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.sair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(321, 15)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(124, 46)
        Me.bt_sair.TabIndex = 9
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'bt_gerar
        '
        Me.bt_gerar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_gerar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_gerar.Image = My.Resources.Resources.ler
        Me.bt_gerar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_gerar.Location = New System.Drawing.Point(191, 15)
        Me.bt_gerar.Name = "bt_gerar"
        Me.bt_gerar.Size = New System.Drawing.Size(124, 46)
        Me.bt_gerar.TabIndex = 8
        Me.bt_gerar.Text = "Gerar [F4]"
        Me.bt_gerar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_gerar.UseVisualStyleBackColor = True
        '
        'txt_email
        '
        Me.txt_email.Location = New System.Drawing.Point(12, 132)
        Me.txt_email.Multiline = True
        Me.txt_email.Name = "txt_email"
        Me.txt_email.Size = New System.Drawing.Size(645, 82)
        Me.txt_email.TabIndex = 8
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Controls.Add(Me.bt_gerar)
        Me.Panel1.Location = New System.Drawing.Point(11, 220)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(646, 75)
        Me.Panel1.TabIndex = 9
        '
        'txt_cliente_inicial
        '
        Me.txt_cliente_inicial.Location = New System.Drawing.Point(552, 9)
        Me.txt_cliente_inicial.MaxLength = 6
        Me.txt_cliente_inicial.Name = "txt_cliente_inicial"
        Me.txt_cliente_inicial.Size = New System.Drawing.Size(106, 20)
        Me.txt_cliente_inicial.TabIndex = 2
        '
        'txt_cliente_final
        '
        Me.txt_cliente_final.Location = New System.Drawing.Point(552, 36)
        Me.txt_cliente_final.MaxLength = 6
        Me.txt_cliente_final.Name = "txt_cliente_final"
        Me.txt_cliente_final.Size = New System.Drawing.Size(106, 20)
        Me.txt_cliente_final.TabIndex = 4
        '
        'frm_rel_cliente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(670, 305)
        Me.Controls.Add(Me.txt_cliente_inicial)
        Me.Controls.Add(Me.txt_cliente_final)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txt_email)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmb_cliente_final)
        Me.Controls.Add(Me.cmb_cliente_inicial)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(262, 1)
        Me.Name = "frm_rel_cliente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relação de Clientes"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb_cliente_inicial As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_cliente_final As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents opt_nome_email As System.Windows.Forms.RadioButton
    Friend WithEvents opt_completo As System.Windows.Forms.RadioButton
    Friend WithEvents opt_resumo As System.Windows.Forms.RadioButton
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_gerar As System.Windows.Forms.Button
    Friend WithEvents opt_string_email As System.Windows.Forms.RadioButton
    Friend WithEvents txt_email As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txt_cliente_inicial As System.Windows.Forms.TextBox
    Friend WithEvents txt_cliente_final As System.Windows.Forms.TextBox
End Class
