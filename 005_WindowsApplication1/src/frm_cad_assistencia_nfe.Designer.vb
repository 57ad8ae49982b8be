<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_assistencia_nfe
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
        Me.txt_retorno = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Txt_NF2 = New System.Windows.Forms.TextBox()
        Me.txt_Nf1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_motivo = New System.Windows.Forms.TextBox()
        Me.txt_protocolo = New System.Windows.Forms.TextBox()
        Me.txt_chave = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bt_inutilizar = New System.Windows.Forms.Button()
        Me.bt_consulta_cadastro = New System.Windows.Forms.Button()
        Me.bt_cancelar_nfe = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt_retorno
        '
        Me.txt_retorno.Location = New System.Drawing.Point(6, 7)
        Me.txt_retorno.Multiline = True
        Me.txt_retorno.Name = "txt_retorno"
        Me.txt_retorno.Size = New System.Drawing.Size(751, 102)
        Me.txt_retorno.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Txt_NF2)
        Me.GroupBox1.Controls.Add(Me.txt_Nf1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txt_motivo)
        Me.GroupBox1.Controls.Add(Me.txt_protocolo)
        Me.GroupBox1.Controls.Add(Me.txt_chave)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 115)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(750, 133)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Txt_NF2
        '
        Me.Txt_NF2.Location = New System.Drawing.Point(190, 100)
        Me.Txt_NF2.Name = "Txt_NF2"
        Me.Txt_NF2.Size = New System.Drawing.Size(100, 20)
        Me.Txt_NF2.TabIndex = 12
        '
        'txt_Nf1
        '
        Me.txt_Nf1.Location = New System.Drawing.Point(83, 100)
        Me.txt_Nf1.Name = "txt_Nf1"
        Me.txt_Nf1.Size = New System.Drawing.Size(100, 20)
        Me.txt_Nf1.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Inutilizar"
        '
        'txt_motivo
        '
        Me.txt_motivo.Location = New System.Drawing.Point(83, 65)
        Me.txt_motivo.Name = "txt_motivo"
        Me.txt_motivo.Size = New System.Drawing.Size(651, 20)
        Me.txt_motivo.TabIndex = 7
        '
        'txt_protocolo
        '
        Me.txt_protocolo.Location = New System.Drawing.Point(83, 39)
        Me.txt_protocolo.Name = "txt_protocolo"
        Me.txt_protocolo.Size = New System.Drawing.Size(651, 20)
        Me.txt_protocolo.TabIndex = 6
        '
        'txt_chave
        '
        Me.txt_chave.Location = New System.Drawing.Point(83, 16)
        Me.txt_chave.Name = "txt_chave"
        Me.txt_chave.Size = New System.Drawing.Size(651, 20)
        Me.txt_chave.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Motivo"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Protocolo"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Chave"
        '
        'bt_inutilizar
        '
        Me.bt_inutilizar.BackgroundImage = Global.WindowsApplication1.My.Resources.Resources.limpar
        Me.bt_inutilizar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_inutilizar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_inutilizar.ForeColor = System.Drawing.Color.Black
        Me.bt_inutilizar.Location = New System.Drawing.Point(451, 17)
        Me.bt_inutilizar.Name = "bt_inutilizar"
        Me.bt_inutilizar.Size = New System.Drawing.Size(132, 49)
        Me.bt_inutilizar.TabIndex = 9
        Me.bt_inutilizar.Text = "Inutilizar"
        Me.bt_inutilizar.UseVisualStyleBackColor = True
        '
        'bt_consulta_cadastro
        '
        Me.bt_consulta_cadastro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_consulta_cadastro.ForeColor = System.Drawing.Color.Black
        Me.bt_consulta_cadastro.Image = Global.WindowsApplication1.My.Resources.Resources.pesquisar
        Me.bt_consulta_cadastro.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_consulta_cadastro.Location = New System.Drawing.Point(313, 17)
        Me.bt_consulta_cadastro.Name = "bt_consulta_cadastro"
        Me.bt_consulta_cadastro.Size = New System.Drawing.Size(132, 49)
        Me.bt_consulta_cadastro.TabIndex = 8
        Me.bt_consulta_cadastro.Text = "Consulta Cadastro"
        Me.bt_consulta_cadastro.UseVisualStyleBackColor = True
        '
        'bt_cancelar_nfe
        '
        Me.bt_cancelar_nfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_cancelar_nfe.ForeColor = System.Drawing.Color.Black
        Me.bt_cancelar_nfe.Image = Global.WindowsApplication1.My.Resources.Resources.cancelar
        Me.bt_cancelar_nfe.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_cancelar_nfe.Location = New System.Drawing.Point(175, 17)
        Me.bt_cancelar_nfe.Name = "bt_cancelar_nfe"
        Me.bt_cancelar_nfe.Size = New System.Drawing.Size(132, 48)
        Me.bt_cancelar_nfe.TabIndex = 1
        Me.bt_cancelar_nfe.Text = "Cancelar NFe"
        Me.bt_cancelar_nfe.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackgroundImage = Global.WindowsApplication1.My.Resources.Resources.status
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Image = Global.WindowsApplication1.My.Resources.Resources.status1
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(35, 18)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(134, 47)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "Status do serviço"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Image = Global.WindowsApplication1.My.Resources.Resources.sair
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(589, 17)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(132, 49)
        Me.Button1.TabIndex = 47
        Me.Button1.Text = "Sair [Esc]"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.bt_cancelar_nfe)
        Me.Panel1.Controls.Add(Me.bt_consulta_cadastro)
        Me.Panel1.Controls.Add(Me.bt_inutilizar)
        Me.Panel1.Location = New System.Drawing.Point(6, 254)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(748, 77)
        Me.Panel1.TabIndex = 2
        '
        'frm_cad_assistencia_nfe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(762, 343)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txt_retorno)
        Me.Name = "frm_cad_assistencia_nfe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Assistência NF-e"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txt_retorno As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents bt_cancelar_nfe As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents txt_motivo As TextBox
    Friend WithEvents txt_protocolo As TextBox
    Friend WithEvents txt_chave As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents bt_consulta_cadastro As Button
    Friend WithEvents bt_inutilizar As Button
    Friend WithEvents Txt_NF2 As TextBox
    Friend WithEvents txt_Nf1 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Panel1 As Panel
End Class
