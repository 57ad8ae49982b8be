<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_arquiteto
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
        Me.bt_lista_email = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_gerar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmb_arquiteto_inicial = New System.Windows.Forms.ComboBox()
        Me.cmb_arquiteto_final = New System.Windows.Forms.ComboBox()
        Me.txt_email = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'bt_lista_email
        '
        Me.bt_lista_email.BackColor = System.Drawing.Color.SlateGray
        Me.bt_lista_email.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.bt_lista_email.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_lista_email.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_lista_email.ForeColor = System.Drawing.Color.White
        Me.bt_lista_email.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_lista_email.Location = New System.Drawing.Point(12, 12)
        Me.bt_lista_email.Name = "bt_lista_email"
        Me.bt_lista_email.Size = New System.Drawing.Size(135, 45)
        Me.bt_lista_email.TabIndex = 23
        Me.bt_lista_email.Text = "Lista de E-mail"
        Me.bt_lista_email.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_lista_email.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(12, 108)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 4
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'bt_gerar
        '
        Me.bt_gerar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_gerar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_gerar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_gerar.ForeColor = System.Drawing.Color.White
        Me.bt_gerar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_gerar.Location = New System.Drawing.Point(12, 60)
        Me.bt_gerar.Name = "bt_gerar"
        Me.bt_gerar.Size = New System.Drawing.Size(135, 45)
        Me.bt_gerar.TabIndex = 3
        Me.bt_gerar.Text = "Gerar [F4]"
        Me.bt_gerar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_gerar.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(163, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Arquiteto Inicial"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(168, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 13)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Arquiteto Final"
        '
        'cmb_arquiteto_inicial
        '
        Me.cmb_arquiteto_inicial.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_arquiteto_inicial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_arquiteto_inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_arquiteto_inicial.ForeColor = System.Drawing.Color.Black
        Me.cmb_arquiteto_inicial.FormattingEnabled = True
        Me.cmb_arquiteto_inicial.Location = New System.Drawing.Point(244, 14)
        Me.cmb_arquiteto_inicial.Name = "cmb_arquiteto_inicial"
        Me.cmb_arquiteto_inicial.Size = New System.Drawing.Size(569, 21)
        Me.cmb_arquiteto_inicial.TabIndex = 0
        '
        'cmb_arquiteto_final
        '
        Me.cmb_arquiteto_final.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_arquiteto_final.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_arquiteto_final.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_arquiteto_final.ForeColor = System.Drawing.Color.Black
        Me.cmb_arquiteto_final.FormattingEnabled = True
        Me.cmb_arquiteto_final.Location = New System.Drawing.Point(244, 46)
        Me.cmb_arquiteto_final.Name = "cmb_arquiteto_final"
        Me.cmb_arquiteto_final.Size = New System.Drawing.Size(569, 21)
        Me.cmb_arquiteto_final.TabIndex = 1
        '
        'txt_email
        '
        Me.txt_email.BackColor = System.Drawing.Color.White
        Me.txt_email.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_email.Location = New System.Drawing.Point(164, 76)
        Me.txt_email.Multiline = True
        Me.txt_email.Name = "txt_email"
        Me.txt_email.Size = New System.Drawing.Size(649, 118)
        Me.txt_email.TabIndex = 22
        '
        'frm_rel_arquiteto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1255, 649)
        Me.Controls.Add(Me.bt_lista_email)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.bt_gerar)
        Me.Controls.Add(Me.txt_email)
        Me.Controls.Add(Me.cmb_arquiteto_final)
        Me.Controls.Add(Me.cmb_arquiteto_inicial)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_rel_arquiteto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Relação de Arquitetos Cadastrados"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_gerar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb_arquiteto_inicial As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_arquiteto_final As System.Windows.Forms.ComboBox
    Friend WithEvents bt_lista_email As Button
    Friend WithEvents txt_email As TextBox
End Class
