<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Nfe_Cancel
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
        Me.Txt_Protocolo = New System.Windows.Forms.TextBox()
        Me.Txt_Chave = New System.Windows.Forms.TextBox()
        Me.Txt_Motivo = New System.Windows.Forms.TextBox()
        Me.Txt_Retorno = New System.Windows.Forms.TextBox()
        Me.Btn_NfeCancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_cnpj_cliente = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_nr_nfe = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Txt_Protocolo
        '
        Me.Txt_Protocolo.Location = New System.Drawing.Point(151, 58)
        Me.Txt_Protocolo.Name = "Txt_Protocolo"
        Me.Txt_Protocolo.Size = New System.Drawing.Size(284, 20)
        Me.Txt_Protocolo.TabIndex = 1
        '
        'Txt_Chave
        '
        Me.Txt_Chave.Location = New System.Drawing.Point(150, 21)
        Me.Txt_Chave.Name = "Txt_Chave"
        Me.Txt_Chave.Size = New System.Drawing.Size(285, 20)
        Me.Txt_Chave.TabIndex = 0
        '
        'Txt_Motivo
        '
        Me.Txt_Motivo.Location = New System.Drawing.Point(151, 95)
        Me.Txt_Motivo.Name = "Txt_Motivo"
        Me.Txt_Motivo.Size = New System.Drawing.Size(284, 20)
        Me.Txt_Motivo.TabIndex = 2
        '
        'Txt_Retorno
        '
        Me.Txt_Retorno.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txt_Retorno.Location = New System.Drawing.Point(441, -19)
        Me.Txt_Retorno.Multiline = True
        Me.Txt_Retorno.Name = "Txt_Retorno"
        Me.Txt_Retorno.Size = New System.Drawing.Size(317, 199)
        Me.Txt_Retorno.TabIndex = 42
        '
        'Btn_NfeCancel
        '
        Me.Btn_NfeCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_NfeCancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_NfeCancel.Image = My.Resources.Resources.cancelar
        Me.Btn_NfeCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_NfeCancel.Location = New System.Drawing.Point(238, 15)
        Me.Btn_NfeCancel.Name = "Btn_NfeCancel"
        Me.Btn_NfeCancel.Size = New System.Drawing.Size(128, 51)
        Me.Btn_NfeCancel.TabIndex = 6
        Me.Btn_NfeCancel.Text = "Cancelar"
        Me.Btn_NfeCancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "Chave"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "Protocolo"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "Motivo"
        '
        'bt_sair
        '
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.sair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(372, 15)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(128, 51)
        Me.bt_sair.TabIndex = 7
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(131, 13)
        Me.Label4.TabIndex = 48
        Me.Label4.Text = "CNPJ/CPF  do cliente"
        '
        'txt_cnpj_cliente
        '
        Me.txt_cnpj_cliente.Location = New System.Drawing.Point(150, 130)
        Me.txt_cnpj_cliente.Name = "txt_cnpj_cliente"
        Me.txt_cnpj_cliente.Size = New System.Drawing.Size(285, 20)
        Me.txt_cnpj_cliente.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.Btn_NfeCancel)
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Location = New System.Drawing.Point(12, 186)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(743, 79)
        Me.Panel1.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 13)
        Me.Label5.TabIndex = 51
        Me.Label5.Text = "Numero da NFe"
        '
        'txt_nr_nfe
        '
        Me.txt_nr_nfe.Location = New System.Drawing.Point(150, 160)
        Me.txt_nr_nfe.Name = "txt_nr_nfe"
        Me.txt_nr_nfe.Size = New System.Drawing.Size(100, 20)
        Me.txt_nr_nfe.TabIndex = 4
        '
        'Frm_Nfe_Cancel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(770, 276)
        Me.Controls.Add(Me.txt_nr_nfe)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txt_cnpj_cliente)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txt_Retorno)
        Me.Controls.Add(Me.Txt_Motivo)
        Me.Controls.Add(Me.Txt_Protocolo)
        Me.Controls.Add(Me.Txt_Chave)
        Me.Name = "Frm_Nfe_Cancel"
        Me.Text = "Cancelamento de NFe"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Txt_Protocolo As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Chave As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Motivo As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Retorno As System.Windows.Forms.TextBox
    Friend WithEvents Btn_NfeCancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_cnpj_cliente As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_nr_nfe As System.Windows.Forms.TextBox
End Class
