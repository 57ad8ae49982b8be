<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_permuta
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_id_permuta = New System.Windows.Forms.TextBox()
        Me.txt_id_cliente = New System.Windows.Forms.TextBox()
        Me.cmb_razao_social = New System.Windows.Forms.ComboBox()
        Me.txt_descricao = New System.Windows.Forms.TextBox()
        Me.bt_baixar = New System.Windows.Forms.Button()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_excluir = New System.Windows.Forms.Button()
        Me.Painel1 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.bt_ok = New System.Windows.Forms.Button()
        Me.cmb_conta_corrente = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Painel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ID permuta"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Cliente"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Razão social"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Descrição"
        '
        'txt_id_permuta
        '
        Me.txt_id_permuta.Location = New System.Drawing.Point(117, 13)
        Me.txt_id_permuta.Name = "txt_id_permuta"
        Me.txt_id_permuta.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_permuta.TabIndex = 4
        '
        'txt_id_cliente
        '
        Me.txt_id_cliente.Enabled = False
        Me.txt_id_cliente.Location = New System.Drawing.Point(117, 42)
        Me.txt_id_cliente.Name = "txt_id_cliente"
        Me.txt_id_cliente.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_cliente.TabIndex = 5
        '
        'cmb_razao_social
        '
        Me.cmb_razao_social.FormattingEnabled = True
        Me.cmb_razao_social.Location = New System.Drawing.Point(117, 73)
        Me.cmb_razao_social.Name = "cmb_razao_social"
        Me.cmb_razao_social.Size = New System.Drawing.Size(750, 21)
        Me.cmb_razao_social.TabIndex = 6
        '
        'txt_descricao
        '
        Me.txt_descricao.Location = New System.Drawing.Point(117, 105)
        Me.txt_descricao.Multiline = True
        Me.txt_descricao.Name = "txt_descricao"
        Me.txt_descricao.Size = New System.Drawing.Size(750, 55)
        Me.txt_descricao.TabIndex = 7
        '
        'bt_baixar
        '
        Me.bt_baixar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_baixar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_baixar.Image = My.Resources.Resources.baixar
        Me.bt_baixar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_baixar.Location = New System.Drawing.Point(291, 12)
        Me.bt_baixar.Name = "bt_baixar"
        Me.bt_baixar.Size = New System.Drawing.Size(124, 46)
        Me.bt_baixar.TabIndex = 24
        Me.bt_baixar.Text = "Baixar [F4]"
        Me.bt_baixar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_baixar.UseVisualStyleBackColor = True
        '
        'bt_salvar
        '
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_salvar.Image = My.Resources.Resources.adicionar
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(31, 12)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(124, 46)
        Me.bt_salvar.TabIndex = 2
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_salvar.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.sair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(681, 12)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(124, 46)
        Me.bt_sair.TabIndex = 6
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'bt_limpar
        '
        Me.bt_limpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_limpar.Image = My.Resources.Resources.limpar
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(551, 12)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(124, 46)
        Me.bt_limpar.TabIndex = 5
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_limpar.UseVisualStyleBackColor = True
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_pesquisar.Image = My.Resources.Resources.pesquisar
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(421, 12)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(124, 46)
        Me.bt_pesquisar.TabIndex = 4
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_pesquisar.UseVisualStyleBackColor = True
        '
        'bt_excluir
        '
        Me.bt_excluir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_excluir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_excluir.Image = My.Resources.Resources.excluir
        Me.bt_excluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_excluir.Location = New System.Drawing.Point(161, 12)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(124, 46)
        Me.bt_excluir.TabIndex = 3
        Me.bt_excluir.Text = "Excluir [F3]"
        Me.bt_excluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_excluir.UseVisualStyleBackColor = True
        '
        'Painel1
        '
        Me.Painel1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Painel1.Controls.Add(Me.GroupBox2)
        Me.Painel1.Controls.Add(Me.cmb_conta_corrente)
        Me.Painel1.Controls.Add(Me.Label5)
        Me.Painel1.Location = New System.Drawing.Point(286, 16)
        Me.Painel1.Name = "Painel1"
        Me.Painel1.Size = New System.Drawing.Size(301, 155)
        Me.Painel1.TabIndex = 34
        Me.Painel1.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.bt_ok)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 79)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(273, 65)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.sair
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(146, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(102, 40)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Sai&R [Esc]"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'bt_ok
        '
        Me.bt_ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_ok.Image = My.Resources.Resources.selecionar
        Me.bt_ok.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_ok.Location = New System.Drawing.Point(39, 16)
        Me.bt_ok.Name = "bt_ok"
        Me.bt_ok.Size = New System.Drawing.Size(102, 40)
        Me.bt_ok.TabIndex = 5
        Me.bt_ok.Text = "&Ok"
        Me.bt_ok.UseVisualStyleBackColor = True
        '
        'cmb_conta_corrente
        '
        Me.cmb_conta_corrente.FormattingEnabled = True
        Me.cmb_conta_corrente.Location = New System.Drawing.Point(15, 41)
        Me.cmb_conta_corrente.Name = "cmb_conta_corrente"
        Me.cmb_conta_corrente.Size = New System.Drawing.Size(273, 21)
        Me.cmb_conta_corrente.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(50, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(208, 20)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Informe a conta corrente"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.bt_baixar)
        Me.Panel1.Controls.Add(Me.bt_limpar)
        Me.Panel1.Controls.Add(Me.bt_salvar)
        Me.Panel1.Controls.Add(Me.bt_excluir)
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Controls.Add(Me.bt_pesquisar)
        Me.Panel1.Location = New System.Drawing.Point(14, 177)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(853, 70)
        Me.Panel1.TabIndex = 35
        '
        'frm_cad_permuta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(879, 258)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Painel1)
        Me.Controls.Add(Me.txt_descricao)
        Me.Controls.Add(Me.cmb_razao_social)
        Me.Controls.Add(Me.txt_id_cliente)
        Me.Controls.Add(Me.txt_id_permuta)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.KeyPreview = True
        Me.Name = "frm_cad_permuta"
        Me.Text = "Cadastro de permuta"
        Me.Painel1.ResumeLayout(False)
        Me.Painel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_id_permuta As System.Windows.Forms.TextBox
    Friend WithEvents txt_id_cliente As System.Windows.Forms.TextBox
    Friend WithEvents cmb_razao_social As System.Windows.Forms.ComboBox
    Friend WithEvents txt_descricao As System.Windows.Forms.TextBox
    Friend WithEvents bt_salvar As System.Windows.Forms.Button
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_limpar As System.Windows.Forms.Button
    Friend WithEvents bt_pesquisar As System.Windows.Forms.Button
    Friend WithEvents bt_excluir As System.Windows.Forms.Button
    Friend WithEvents bt_baixar As System.Windows.Forms.Button
    Friend WithEvents Painel1 As System.Windows.Forms.Panel
    Friend WithEvents cmb_conta_corrente As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents bt_ok As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
