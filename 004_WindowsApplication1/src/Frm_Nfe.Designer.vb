<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Nfe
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
        Me.Btn_valdprot = New System.Windows.Forms.Button
        Me.Btn_Protocolar = New System.Windows.Forms.Button
        Me.Btn_Nfe_ConsulNfe = New System.Windows.Forms.Button
        Me.Btn_Nfe_ConsulProc = New System.Windows.Forms.Button
        Me.Btn_Enviar = New System.Windows.Forms.Button
        Me.Btn_GerarLoteNFE = New System.Windows.Forms.Button
        Me.Btn_Validar = New System.Windows.Forms.Button
        Me.BTN_Assinar = New System.Windows.Forms.Button
        Me.Btn_GerarChave = New System.Windows.Forms.Button
        Me.Btn_Nfe_ConsCadastro = New System.Windows.Forms.Button
        Me.Txt_Protocolo = New System.Windows.Forms.TextBox
        Me.Txt_Recibo = New System.Windows.Forms.TextBox
        Me.Txt_Chave = New System.Windows.Forms.TextBox
        Me.Txt_Retorno = New System.Windows.Forms.TextBox
        Me.Btn_Nfe_status = New System.Windows.Forms.Button
        Me.BTN_SelCert = New System.Windows.Forms.Button
        Me.Btn_NFe_Cancel = New System.Windows.Forms.Button
        Me.Btn_Inut = New System.Windows.Forms.Button
        Me.NFe_Scan = New System.Windows.Forms.Button
        Me.Btn_Ler_XML = New System.Windows.Forms.Button
        Me.Check_Preview = New System.Windows.Forms.CheckBox
        Me.Btn_Versao = New System.Windows.Forms.Button
        Me.Btn_RegWin = New System.Windows.Forms.Button
        Me.Btn_CCE = New System.Windows.Forms.Button
        Me.Btn_Nfe_Evento = New System.Windows.Forms.Button
        Me.Btn_NFe_Cons_Dest = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Btn_GerarXML = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btn_valdprot
        '
        Me.Btn_valdprot.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_valdprot.Location = New System.Drawing.Point(128, 410)
        Me.Btn_valdprot.Name = "Btn_valdprot"
        Me.Btn_valdprot.Size = New System.Drawing.Size(108, 21)
        Me.Btn_valdprot.TabIndex = 48
        Me.Btn_valdprot.Text = "Valid. protoc"
        Me.Btn_valdprot.UseVisualStyleBackColor = False
        Me.Btn_valdprot.Visible = False
        '
        'Btn_Protocolar
        '
        Me.Btn_Protocolar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_Protocolar.Location = New System.Drawing.Point(10, 410)
        Me.Btn_Protocolar.Name = "Btn_Protocolar"
        Me.Btn_Protocolar.Size = New System.Drawing.Size(109, 21)
        Me.Btn_Protocolar.TabIndex = 47
        Me.Btn_Protocolar.Text = "Protocolar"
        Me.Btn_Protocolar.UseVisualStyleBackColor = False
        Me.Btn_Protocolar.Visible = False
        '
        'Btn_Nfe_ConsulNfe
        '
        Me.Btn_Nfe_ConsulNfe.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn_Nfe_ConsulNfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Nfe_ConsulNfe.Location = New System.Drawing.Point(6, 75)
        Me.Btn_Nfe_ConsulNfe.Name = "Btn_Nfe_ConsulNfe"
        Me.Btn_Nfe_ConsulNfe.Size = New System.Drawing.Size(126, 49)
        Me.Btn_Nfe_ConsulNfe.TabIndex = 46
        Me.Btn_Nfe_ConsulNfe.Text = "Consultar Nfe"
        Me.Btn_Nfe_ConsulNfe.UseVisualStyleBackColor = False
        '
        'Btn_Nfe_ConsulProc
        '
        Me.Btn_Nfe_ConsulProc.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn_Nfe_ConsulProc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Nfe_ConsulProc.Location = New System.Drawing.Point(8, 130)
        Me.Btn_Nfe_ConsulProc.Name = "Btn_Nfe_ConsulProc"
        Me.Btn_Nfe_ConsulProc.Size = New System.Drawing.Size(126, 49)
        Me.Btn_Nfe_ConsulProc.TabIndex = 45
        Me.Btn_Nfe_ConsulProc.Text = "Consultar Proc"
        Me.Btn_Nfe_ConsulProc.UseVisualStyleBackColor = False
        '
        'Btn_Enviar
        '
        Me.Btn_Enviar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_Enviar.Location = New System.Drawing.Point(482, 382)
        Me.Btn_Enviar.Name = "Btn_Enviar"
        Me.Btn_Enviar.Size = New System.Drawing.Size(112, 21)
        Me.Btn_Enviar.TabIndex = 44
        Me.Btn_Enviar.Text = "Enviar NFe"
        Me.Btn_Enviar.UseVisualStyleBackColor = False
        Me.Btn_Enviar.Visible = False
        '
        'Btn_GerarLoteNFE
        '
        Me.Btn_GerarLoteNFE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_GerarLoteNFE.Location = New System.Drawing.Point(364, 382)
        Me.Btn_GerarLoteNFE.Name = "Btn_GerarLoteNFE"
        Me.Btn_GerarLoteNFE.Size = New System.Drawing.Size(112, 22)
        Me.Btn_GerarLoteNFE.TabIndex = 43
        Me.Btn_GerarLoteNFE.Text = "Gerar Lote"
        Me.Btn_GerarLoteNFE.UseVisualStyleBackColor = False
        Me.Btn_GerarLoteNFE.Visible = False
        '
        'Btn_Validar
        '
        Me.Btn_Validar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_Validar.Location = New System.Drawing.Point(246, 382)
        Me.Btn_Validar.Name = "Btn_Validar"
        Me.Btn_Validar.Size = New System.Drawing.Size(112, 22)
        Me.Btn_Validar.TabIndex = 42
        Me.Btn_Validar.Text = "Validar"
        Me.Btn_Validar.UseVisualStyleBackColor = False
        Me.Btn_Validar.Visible = False
        '
        'BTN_Assinar
        '
        Me.BTN_Assinar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BTN_Assinar.Location = New System.Drawing.Point(128, 382)
        Me.BTN_Assinar.Name = "BTN_Assinar"
        Me.BTN_Assinar.Size = New System.Drawing.Size(112, 22)
        Me.BTN_Assinar.TabIndex = 41
        Me.BTN_Assinar.Text = "Assinar"
        Me.BTN_Assinar.UseVisualStyleBackColor = False
        Me.BTN_Assinar.Visible = False
        '
        'Btn_GerarChave
        '
        Me.Btn_GerarChave.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_GerarChave.Location = New System.Drawing.Point(10, 382)
        Me.Btn_GerarChave.Name = "Btn_GerarChave"
        Me.Btn_GerarChave.Size = New System.Drawing.Size(112, 22)
        Me.Btn_GerarChave.TabIndex = 40
        Me.Btn_GerarChave.Text = "Gerar Chave"
        Me.Btn_GerarChave.UseVisualStyleBackColor = False
        Me.Btn_GerarChave.Visible = False
        '
        'Btn_Nfe_ConsCadastro
        '
        Me.Btn_Nfe_ConsCadastro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn_Nfe_ConsCadastro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Nfe_ConsCadastro.Location = New System.Drawing.Point(144, 18)
        Me.Btn_Nfe_ConsCadastro.Name = "Btn_Nfe_ConsCadastro"
        Me.Btn_Nfe_ConsCadastro.Size = New System.Drawing.Size(128, 50)
        Me.Btn_Nfe_ConsCadastro.TabIndex = 39
        Me.Btn_Nfe_ConsCadastro.Text = "Consulta Cadastro"
        Me.Btn_Nfe_ConsCadastro.UseVisualStyleBackColor = False
        '
        'Txt_Protocolo
        '
        Me.Txt_Protocolo.Location = New System.Drawing.Point(482, 496)
        Me.Txt_Protocolo.Name = "Txt_Protocolo"
        Me.Txt_Protocolo.Size = New System.Drawing.Size(284, 20)
        Me.Txt_Protocolo.TabIndex = 38
        Me.Txt_Protocolo.Visible = False
        '
        'Txt_Recibo
        '
        Me.Txt_Recibo.Location = New System.Drawing.Point(482, 467)
        Me.Txt_Recibo.Name = "Txt_Recibo"
        Me.Txt_Recibo.Size = New System.Drawing.Size(285, 20)
        Me.Txt_Recibo.TabIndex = 37
        Me.Txt_Recibo.Text = "351000052556949"
        Me.Txt_Recibo.Visible = False
        '
        'Txt_Chave
        '
        Me.Txt_Chave.Location = New System.Drawing.Point(482, 436)
        Me.Txt_Chave.Name = "Txt_Chave"
        Me.Txt_Chave.Size = New System.Drawing.Size(285, 20)
        Me.Txt_Chave.TabIndex = 36
        Me.Txt_Chave.Text = "35110872795131000113550010000047611597529117"
        Me.Txt_Chave.Visible = False
        '
        'Txt_Retorno
        '
        Me.Txt_Retorno.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txt_Retorno.Location = New System.Drawing.Point(290, 12)
        Me.Txt_Retorno.Multiline = True
        Me.Txt_Retorno.Name = "Txt_Retorno"
        Me.Txt_Retorno.Size = New System.Drawing.Size(390, 246)
        Me.Txt_Retorno.TabIndex = 35
        '
        'Btn_Nfe_status
        '
        Me.Btn_Nfe_status.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn_Nfe_status.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Nfe_status.Location = New System.Drawing.Point(6, 19)
        Me.Btn_Nfe_status.Name = "Btn_Nfe_status"
        Me.Btn_Nfe_status.Size = New System.Drawing.Size(128, 50)
        Me.Btn_Nfe_status.TabIndex = 34
        Me.Btn_Nfe_status.Text = "Status Serviço"
        Me.Btn_Nfe_status.UseVisualStyleBackColor = False
        '
        'BTN_SelCert
        '
        Me.BTN_SelCert.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BTN_SelCert.Location = New System.Drawing.Point(364, 409)
        Me.BTN_SelCert.Name = "BTN_SelCert"
        Me.BTN_SelCert.Size = New System.Drawing.Size(112, 22)
        Me.BTN_SelCert.TabIndex = 49
        Me.BTN_SelCert.Text = "Selecionar Certificados"
        Me.BTN_SelCert.UseVisualStyleBackColor = False
        Me.BTN_SelCert.Visible = False
        '
        'Btn_NFe_Cancel
        '
        Me.Btn_NFe_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn_NFe_Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_NFe_Cancel.Location = New System.Drawing.Point(144, 75)
        Me.Btn_NFe_Cancel.Name = "Btn_NFe_Cancel"
        Me.Btn_NFe_Cancel.Size = New System.Drawing.Size(128, 50)
        Me.Btn_NFe_Cancel.TabIndex = 50
        Me.Btn_NFe_Cancel.Text = "Cancelar"
        Me.Btn_NFe_Cancel.UseVisualStyleBackColor = False
        '
        'Btn_Inut
        '
        Me.Btn_Inut.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn_Inut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Inut.Location = New System.Drawing.Point(146, 129)
        Me.Btn_Inut.Name = "Btn_Inut"
        Me.Btn_Inut.Size = New System.Drawing.Size(126, 50)
        Me.Btn_Inut.TabIndex = 51
        Me.Btn_Inut.Text = "Inutilizar"
        Me.Btn_Inut.UseVisualStyleBackColor = False
        '
        'NFe_Scan
        '
        Me.NFe_Scan.Location = New System.Drawing.Point(245, 467)
        Me.NFe_Scan.Name = "NFe_Scan"
        Me.NFe_Scan.Size = New System.Drawing.Size(112, 22)
        Me.NFe_Scan.TabIndex = 52
        Me.NFe_Scan.Text = "SCAN"
        Me.NFe_Scan.UseVisualStyleBackColor = True
        Me.NFe_Scan.Visible = False
        '
        'Btn_Ler_XML
        '
        Me.Btn_Ler_XML.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Btn_Ler_XML.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Ler_XML.Image = My.Resources.Resources.imprimir1
        Me.Btn_Ler_XML.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Ler_XML.Location = New System.Drawing.Point(3, 12)
        Me.Btn_Ler_XML.Name = "Btn_Ler_XML"
        Me.Btn_Ler_XML.Size = New System.Drawing.Size(281, 50)
        Me.Btn_Ler_XML.TabIndex = 54
        Me.Btn_Ler_XML.Text = "Imprimir DANFE"
        Me.Btn_Ler_XML.UseVisualStyleBackColor = False
        '
        'Check_Preview
        '
        Me.Check_Preview.AutoSize = True
        Me.Check_Preview.Checked = True
        Me.Check_Preview.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_Preview.Location = New System.Drawing.Point(601, 396)
        Me.Check_Preview.Name = "Check_Preview"
        Me.Check_Preview.Size = New System.Drawing.Size(64, 17)
        Me.Check_Preview.TabIndex = 55
        Me.Check_Preview.Text = "Preview"
        Me.Check_Preview.UseVisualStyleBackColor = True
        Me.Check_Preview.Visible = False
        '
        'Btn_Versao
        '
        Me.Btn_Versao.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_Versao.Location = New System.Drawing.Point(10, 437)
        Me.Btn_Versao.Name = "Btn_Versao"
        Me.Btn_Versao.Size = New System.Drawing.Size(109, 19)
        Me.Btn_Versao.TabIndex = 56
        Me.Btn_Versao.Text = "Versão"
        Me.Btn_Versao.UseVisualStyleBackColor = False
        Me.Btn_Versao.Visible = False
        '
        'Btn_RegWin
        '
        Me.Btn_RegWin.Location = New System.Drawing.Point(363, 467)
        Me.Btn_RegWin.Name = "Btn_RegWin"
        Me.Btn_RegWin.Size = New System.Drawing.Size(113, 22)
        Me.Btn_RegWin.TabIndex = 53
        Me.Btn_RegWin.Text = "Registro Windows"
        Me.Btn_RegWin.UseVisualStyleBackColor = True
        Me.Btn_RegWin.Visible = False
        '
        'Btn_CCE
        '
        Me.Btn_CCE.Location = New System.Drawing.Point(125, 437)
        Me.Btn_CCE.Name = "Btn_CCE"
        Me.Btn_CCE.Size = New System.Drawing.Size(111, 20)
        Me.Btn_CCE.TabIndex = 57
        Me.Btn_CCE.Text = "CCE"
        Me.Btn_CCE.UseVisualStyleBackColor = True
        Me.Btn_CCE.Visible = False
        '
        'Btn_Nfe_Evento
        '
        Me.Btn_Nfe_Evento.Location = New System.Drawing.Point(246, 438)
        Me.Btn_Nfe_Evento.Name = "Btn_Nfe_Evento"
        Me.Btn_Nfe_Evento.Size = New System.Drawing.Size(112, 23)
        Me.Btn_Nfe_Evento.TabIndex = 58
        Me.Btn_Nfe_Evento.Text = "Evento"
        Me.Btn_Nfe_Evento.UseVisualStyleBackColor = True
        Me.Btn_Nfe_Evento.Visible = False
        '
        'Btn_NFe_Cons_Dest
        '
        Me.Btn_NFe_Cons_Dest.Location = New System.Drawing.Point(365, 438)
        Me.Btn_NFe_Cons_Dest.Name = "Btn_NFe_Cons_Dest"
        Me.Btn_NFe_Cons_Dest.Size = New System.Drawing.Size(111, 23)
        Me.Btn_NFe_Cons_Dest.TabIndex = 59
        Me.Btn_NFe_Cons_Dest.Text = "Cons. Dest"
        Me.Btn_NFe_Cons_Dest.UseVisualStyleBackColor = True
        Me.Btn_NFe_Cons_Dest.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(482, 412)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(112, 20)
        Me.Button1.TabIndex = 60
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Btn_GerarXML
        '
        Me.Btn_GerarXML.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_GerarXML.Location = New System.Drawing.Point(246, 409)
        Me.Btn_GerarXML.Name = "Btn_GerarXML"
        Me.Btn_GerarXML.Size = New System.Drawing.Size(112, 23)
        Me.Btn_GerarXML.TabIndex = 61
        Me.Btn_GerarXML.Text = "Gerar XML"
        Me.Btn_GerarXML.UseVisualStyleBackColor = False
        Me.Btn_GerarXML.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Btn_Nfe_ConsulProc)
        Me.GroupBox1.Controls.Add(Me.Btn_Nfe_status)
        Me.GroupBox1.Controls.Add(Me.Btn_Nfe_ConsCadastro)
        Me.GroupBox1.Controls.Add(Me.Btn_Nfe_ConsulNfe)
        Me.GroupBox1.Controls.Add(Me.Btn_NFe_Cancel)
        Me.GroupBox1.Controls.Add(Me.Btn_Inut)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 68)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(281, 190)
        Me.GroupBox1.TabIndex = 62
        Me.GroupBox1.TabStop = False
        '
        'Frm_Nfe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(682, 266)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Btn_GerarXML)
        Me.Controls.Add(Me.Txt_Retorno)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Btn_NFe_Cons_Dest)
        Me.Controls.Add(Me.Btn_Nfe_Evento)
        Me.Controls.Add(Me.Btn_CCE)
        Me.Controls.Add(Me.Btn_Versao)
        Me.Controls.Add(Me.Check_Preview)
        Me.Controls.Add(Me.Btn_Ler_XML)
        Me.Controls.Add(Me.Btn_RegWin)
        Me.Controls.Add(Me.NFe_Scan)
        Me.Controls.Add(Me.BTN_SelCert)
        Me.Controls.Add(Me.Btn_valdprot)
        Me.Controls.Add(Me.Btn_Protocolar)
        Me.Controls.Add(Me.Btn_Enviar)
        Me.Controls.Add(Me.Btn_GerarLoteNFE)
        Me.Controls.Add(Me.Btn_Validar)
        Me.Controls.Add(Me.BTN_Assinar)
        Me.Controls.Add(Me.Btn_GerarChave)
        Me.Controls.Add(Me.Txt_Protocolo)
        Me.Controls.Add(Me.Txt_Recibo)
        Me.Controls.Add(Me.Txt_Chave)
        Me.Name = "Frm_Nfe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Serviços da nota fiscal"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Btn_valdprot As System.Windows.Forms.Button
    Friend WithEvents Btn_Protocolar As System.Windows.Forms.Button
    Friend WithEvents Btn_Nfe_ConsulNfe As System.Windows.Forms.Button
    Friend WithEvents Btn_Nfe_ConsulProc As System.Windows.Forms.Button
    Friend WithEvents Btn_Enviar As System.Windows.Forms.Button
    Friend WithEvents Btn_GerarLoteNFE As System.Windows.Forms.Button
    Friend WithEvents Btn_Validar As System.Windows.Forms.Button
    Friend WithEvents BTN_Assinar As System.Windows.Forms.Button
    Friend WithEvents Btn_GerarChave As System.Windows.Forms.Button
    Friend WithEvents Btn_Nfe_ConsCadastro As System.Windows.Forms.Button
    Friend WithEvents Txt_Protocolo As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Recibo As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Chave As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Retorno As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Nfe_status As System.Windows.Forms.Button
    Friend WithEvents BTN_SelCert As System.Windows.Forms.Button
    Friend WithEvents Btn_NFe_Cancel As System.Windows.Forms.Button
    Friend WithEvents Btn_Inut As System.Windows.Forms.Button
    Friend WithEvents NFe_Scan As System.Windows.Forms.Button
    Friend WithEvents Btn_Ler_XML As System.Windows.Forms.Button
    Friend WithEvents Check_Preview As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_Versao As System.Windows.Forms.Button
    Friend WithEvents Btn_RegWin As System.Windows.Forms.Button
    Friend WithEvents Btn_CCE As System.Windows.Forms.Button
    Friend WithEvents Btn_Nfe_Evento As System.Windows.Forms.Button
    Friend WithEvents Btn_NFe_Cons_Dest As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Btn_GerarXML As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
