<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_status_cliente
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
        Me.bt_salvar = New System.Windows.Forms.Button
        Me.bt_sair = New System.Windows.Forms.Button
        Me.bt_limpar = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_id_cliente = New System.Windows.Forms.TextBox
        Me.cmb_razao_social = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmb_status = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt_limite = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_observacao = New System.Windows.Forms.TextBox
        Me.chk_bloqueio_automatico = New System.Windows.Forms.CheckBox
        Me.lbl_quantos_dias = New System.Windows.Forms.Label
        Me.txt_quantos_dias = New System.Windows.Forms.TextBox
        Me.dt_data_hoje = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'bt_salvar
        '
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_salvar.Image = My.Resources.Resources.adicionar
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(185, 17)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(124, 46)
        Me.bt_salvar.TabIndex = 8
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
        Me.bt_sair.Location = New System.Drawing.Point(445, 17)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(124, 46)
        Me.bt_sair.TabIndex = 10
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
        Me.bt_limpar.Location = New System.Drawing.Point(315, 17)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(124, 46)
        Me.bt_limpar.TabIndex = 9
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_limpar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Cliente"
        '
        'txt_id_cliente
        '
        Me.txt_id_cliente.Enabled = False
        Me.txt_id_cliente.Location = New System.Drawing.Point(88, 41)
        Me.txt_id_cliente.Name = "txt_id_cliente"
        Me.txt_id_cliente.Size = New System.Drawing.Size(85, 20)
        Me.txt_id_cliente.TabIndex = 36
        '
        'cmb_razao_social
        '
        Me.cmb_razao_social.FormattingEnabled = True
        Me.cmb_razao_social.Location = New System.Drawing.Point(175, 41)
        Me.cmb_razao_social.Name = "cmb_razao_social"
        Me.cmb_razao_social.Size = New System.Drawing.Size(563, 21)
        Me.cmb_razao_social.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "Status"
        '
        'cmb_status
        '
        Me.cmb_status.FormattingEnabled = True
        Me.cmb_status.Items.AddRange(New Object() {"", "Ativo", "Inativo"})
        Me.cmb_status.Location = New System.Drawing.Point(88, 69)
        Me.cmb_status.Name = "cmb_status"
        Me.cmb_status.Size = New System.Drawing.Size(160, 21)
        Me.cmb_status.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "Limite"
        '
        'txt_limite
        '
        Me.txt_limite.Location = New System.Drawing.Point(88, 96)
        Me.txt_limite.Name = "txt_limite"
        Me.txt_limite.Size = New System.Drawing.Size(85, 20)
        Me.txt_limite.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 125)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 13)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "Observação"
        '
        'txt_observacao
        '
        Me.txt_observacao.Location = New System.Drawing.Point(88, 122)
        Me.txt_observacao.Multiline = True
        Me.txt_observacao.Name = "txt_observacao"
        Me.txt_observacao.Size = New System.Drawing.Size(645, 54)
        Me.txt_observacao.TabIndex = 4
        '
        'chk_bloqueio_automatico
        '
        Me.chk_bloqueio_automatico.AutoSize = True
        Me.chk_bloqueio_automatico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_bloqueio_automatico.Location = New System.Drawing.Point(15, 184)
        Me.chk_bloqueio_automatico.Name = "chk_bloqueio_automatico"
        Me.chk_bloqueio_automatico.Size = New System.Drawing.Size(141, 17)
        Me.chk_bloqueio_automatico.TabIndex = 5
        Me.chk_bloqueio_automatico.Text = "Bloqueio automático"
        Me.chk_bloqueio_automatico.UseVisualStyleBackColor = True
        '
        'lbl_quantos_dias
        '
        Me.lbl_quantos_dias.AutoSize = True
        Me.lbl_quantos_dias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_quantos_dias.Location = New System.Drawing.Point(183, 185)
        Me.lbl_quantos_dias.Name = "lbl_quantos_dias"
        Me.lbl_quantos_dias.Size = New System.Drawing.Size(81, 13)
        Me.lbl_quantos_dias.TabIndex = 45
        Me.lbl_quantos_dias.Text = "Quantos dias"
        Me.lbl_quantos_dias.Visible = False
        '
        'txt_quantos_dias
        '
        Me.txt_quantos_dias.Location = New System.Drawing.Point(270, 182)
        Me.txt_quantos_dias.Name = "txt_quantos_dias"
        Me.txt_quantos_dias.Size = New System.Drawing.Size(100, 20)
        Me.txt_quantos_dias.TabIndex = 6
        Me.txt_quantos_dias.Visible = False
        '
        'dt_data_hoje
        '
        Me.dt_data_hoje.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_hoje.Location = New System.Drawing.Point(88, 9)
        Me.dt_data_hoje.Name = "dt_data_hoje"
        Me.dt_data_hoje.Size = New System.Drawing.Size(85, 20)
        Me.dt_data_hoje.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 48
        Me.Label5.Text = "Data"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.bt_salvar)
        Me.Panel1.Controls.Add(Me.bt_limpar)
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Location = New System.Drawing.Point(15, 208)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(716, 79)
        Me.Panel1.TabIndex = 49
        '
        'frm_cad_status_cliente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(745, 300)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dt_data_hoje)
        Me.Controls.Add(Me.txt_quantos_dias)
        Me.Controls.Add(Me.lbl_quantos_dias)
        Me.Controls.Add(Me.chk_bloqueio_automatico)
        Me.Controls.Add(Me.txt_observacao)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_limite)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmb_status)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmb_razao_social)
        Me.Controls.Add(Me.txt_id_cliente)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(262, 1)
        Me.Name = "frm_cad_status_cliente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Status do Cliente"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bt_salvar As System.Windows.Forms.Button
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_limpar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_id_cliente As System.Windows.Forms.TextBox
    Friend WithEvents cmb_razao_social As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb_status As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_limite As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_observacao As System.Windows.Forms.TextBox
    Friend WithEvents chk_bloqueio_automatico As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_quantos_dias As System.Windows.Forms.Label
    Friend WithEvents txt_quantos_dias As System.Windows.Forms.TextBox
    Friend WithEvents dt_data_hoje As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
