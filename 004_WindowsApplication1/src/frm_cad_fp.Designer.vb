<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_fp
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_codigo_forma_pagamento = New System.Windows.Forms.TextBox
        Me.txt_descricao_forma_pagamento = New System.Windows.Forms.TextBox
        Me.bt_salvar = New System.Windows.Forms.Button
        Me.bt_sair = New System.Windows.Forms.Button
        Me.bt_limpar = New System.Windows.Forms.Button
        Me.bt_pesquisar = New System.Windows.Forms.Button
        Me.bt_excluir = New System.Windows.Forms.Button
        Me.lbl_mensagem = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmb_lancar_financeiro = New System.Windows.Forms.ComboBox
        Me.lbl_lancar_balancete = New System.Windows.Forms.Label
        Me.lbl_dc = New System.Windows.Forms.Label
        Me.cmb_descricao_conta_contabil = New System.Windows.Forms.ComboBox
        Me.cmb_descricao_historico_conta = New System.Windows.Forms.ComboBox
        Me.txt_id_conta_contabil = New System.Windows.Forms.TextBox
        Me.txt_id_historico_conta = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbl_tipo_despesa = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Código"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(12, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Descrição"
        '
        'txt_codigo_forma_pagamento
        '
        Me.txt_codigo_forma_pagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_codigo_forma_pagamento.Location = New System.Drawing.Point(143, 9)
        Me.txt_codigo_forma_pagamento.MaxLength = 6
        Me.txt_codigo_forma_pagamento.Name = "txt_codigo_forma_pagamento"
        Me.txt_codigo_forma_pagamento.Size = New System.Drawing.Size(116, 20)
        Me.txt_codigo_forma_pagamento.TabIndex = 2
        '
        'txt_descricao_forma_pagamento
        '
        Me.txt_descricao_forma_pagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_descricao_forma_pagamento.Location = New System.Drawing.Point(143, 33)
        Me.txt_descricao_forma_pagamento.MaxLength = 30
        Me.txt_descricao_forma_pagamento.Name = "txt_descricao_forma_pagamento"
        Me.txt_descricao_forma_pagamento.Size = New System.Drawing.Size(580, 20)
        Me.txt_descricao_forma_pagamento.TabIndex = 3
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.White
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(11, 14)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(132, 46)
        Me.bt_salvar.TabIndex = 6
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_salvar.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.White
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(563, 14)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(132, 46)
        Me.bt_sair.TabIndex = 10
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'bt_limpar
        '
        Me.bt_limpar.BackColor = System.Drawing.Color.White
        Me.bt_limpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(425, 14)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(132, 46)
        Me.bt_limpar.TabIndex = 9
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_limpar.UseVisualStyleBackColor = True
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.White
        Me.bt_pesquisar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(287, 14)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(132, 46)
        Me.bt_pesquisar.TabIndex = 8
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_pesquisar.UseVisualStyleBackColor = True
        '
        'bt_excluir
        '
        Me.bt_excluir.BackColor = System.Drawing.Color.White
        Me.bt_excluir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_excluir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt_excluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_excluir.Location = New System.Drawing.Point(149, 14)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(132, 46)
        Me.bt_excluir.TabIndex = 7
        Me.bt_excluir.Text = "Excluir [F3]"
        Me.bt_excluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_excluir.UseVisualStyleBackColor = True
        '
        'lbl_mensagem
        '
        Me.lbl_mensagem.AutoSize = True
        Me.lbl_mensagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_mensagem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_mensagem.Location = New System.Drawing.Point(273, 10)
        Me.lbl_mensagem.Name = "lbl_mensagem"
        Me.lbl_mensagem.Size = New System.Drawing.Size(243, 13)
        Me.lbl_mensagem.TabIndex = 10
        Me.lbl_mensagem.Text = "Informe o código da forma de pagamento."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(113, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Lançar financeiro?"
        '
        'cmb_lancar_financeiro
        '
        Me.cmb_lancar_financeiro.FormattingEnabled = True
        Me.cmb_lancar_financeiro.Items.AddRange(New Object() {"", "Sim", "Não"})
        Me.cmb_lancar_financeiro.Location = New System.Drawing.Point(143, 59)
        Me.cmb_lancar_financeiro.Name = "cmb_lancar_financeiro"
        Me.cmb_lancar_financeiro.Size = New System.Drawing.Size(116, 21)
        Me.cmb_lancar_financeiro.TabIndex = 4
        '
        'lbl_lancar_balancete
        '
        Me.lbl_lancar_balancete.AutoSize = True
        Me.lbl_lancar_balancete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_lancar_balancete.Location = New System.Drawing.Point(671, 114)
        Me.lbl_lancar_balancete.Name = "lbl_lancar_balancete"
        Me.lbl_lancar_balancete.Size = New System.Drawing.Size(52, 13)
        Me.lbl_lancar_balancete.TabIndex = 73
        Me.lbl_lancar_balancete.Text = "Label12"
        '
        'lbl_dc
        '
        Me.lbl_dc.AutoSize = True
        Me.lbl_dc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_dc.Location = New System.Drawing.Point(671, 90)
        Me.lbl_dc.Name = "lbl_dc"
        Me.lbl_dc.Size = New System.Drawing.Size(52, 13)
        Me.lbl_dc.TabIndex = 72
        Me.lbl_dc.Text = "Label10"
        '
        'cmb_descricao_conta_contabil
        '
        Me.cmb_descricao_conta_contabil.FormattingEnabled = True
        Me.cmb_descricao_conta_contabil.Location = New System.Drawing.Point(264, 114)
        Me.cmb_descricao_conta_contabil.Name = "cmb_descricao_conta_contabil"
        Me.cmb_descricao_conta_contabil.Size = New System.Drawing.Size(393, 21)
        Me.cmb_descricao_conta_contabil.TabIndex = 6
        '
        'cmb_descricao_historico_conta
        '
        Me.cmb_descricao_historico_conta.FormattingEnabled = True
        Me.cmb_descricao_historico_conta.Location = New System.Drawing.Point(264, 87)
        Me.cmb_descricao_historico_conta.Name = "cmb_descricao_historico_conta"
        Me.cmb_descricao_historico_conta.Size = New System.Drawing.Size(393, 21)
        Me.cmb_descricao_historico_conta.TabIndex = 5
        '
        'txt_id_conta_contabil
        '
        Me.txt_id_conta_contabil.Enabled = False
        Me.txt_id_conta_contabil.Location = New System.Drawing.Point(143, 114)
        Me.txt_id_conta_contabil.Name = "txt_id_conta_contabil"
        Me.txt_id_conta_contabil.Size = New System.Drawing.Size(116, 20)
        Me.txt_id_conta_contabil.TabIndex = 68
        '
        'txt_id_historico_conta
        '
        Me.txt_id_historico_conta.Enabled = False
        Me.txt_id_historico_conta.Location = New System.Drawing.Point(143, 87)
        Me.txt_id_historico_conta.Name = "txt_id_historico_conta"
        Me.txt_id_historico_conta.Size = New System.Drawing.Size(116, 20)
        Me.txt_id_historico_conta.TabIndex = 66
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 114)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 13)
        Me.Label8.TabIndex = 71
        Me.Label8.Text = "Conta contábil"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 87)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 13)
        Me.Label7.TabIndex = 70
        Me.Label7.Text = "Histórico"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.bt_salvar)
        Me.Panel1.Controls.Add(Me.bt_pesquisar)
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Controls.Add(Me.bt_excluir)
        Me.Panel1.Controls.Add(Me.bt_limpar)
        Me.Panel1.Location = New System.Drawing.Point(12, 165)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(709, 71)
        Me.Panel1.TabIndex = 74
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 140)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 13)
        Me.Label4.TabIndex = 75
        Me.Label4.Text = "Tipo de Despesa"
        '
        'lbl_tipo_despesa
        '
        Me.lbl_tipo_despesa.AutoSize = True
        Me.lbl_tipo_despesa.Location = New System.Drawing.Point(145, 140)
        Me.lbl_tipo_despesa.Name = "lbl_tipo_despesa"
        Me.lbl_tipo_despesa.Size = New System.Drawing.Size(45, 13)
        Me.lbl_tipo_despesa.TabIndex = 76
        Me.lbl_tipo_despesa.Text = "Label5"
        '
        'frm_cad_fp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(728, 244)
        Me.Controls.Add(Me.lbl_tipo_despesa)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lbl_lancar_balancete)
        Me.Controls.Add(Me.lbl_dc)
        Me.Controls.Add(Me.cmb_descricao_conta_contabil)
        Me.Controls.Add(Me.cmb_descricao_historico_conta)
        Me.Controls.Add(Me.txt_id_conta_contabil)
        Me.Controls.Add(Me.txt_id_historico_conta)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmb_lancar_financeiro)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_mensagem)
        Me.Controls.Add(Me.txt_descricao_forma_pagamento)
        Me.Controls.Add(Me.txt_codigo_forma_pagamento)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(262, 1)
        Me.Name = "frm_cad_fp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro e Manutenção de Forma de Pagamento"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_codigo_forma_pagamento As System.Windows.Forms.TextBox
    Friend WithEvents txt_descricao_forma_pagamento As System.Windows.Forms.TextBox
    Friend WithEvents bt_salvar As System.Windows.Forms.Button
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_limpar As System.Windows.Forms.Button
    Friend WithEvents bt_pesquisar As System.Windows.Forms.Button
    Friend WithEvents bt_excluir As System.Windows.Forms.Button
    Friend WithEvents lbl_mensagem As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmb_lancar_financeiro As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_lancar_balancete As System.Windows.Forms.Label
    Friend WithEvents lbl_dc As System.Windows.Forms.Label
    Friend WithEvents cmb_descricao_conta_contabil As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_descricao_historico_conta As System.Windows.Forms.ComboBox
    Friend WithEvents txt_id_conta_contabil As System.Windows.Forms.TextBox
    Friend WithEvents txt_id_historico_conta As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl_tipo_despesa As System.Windows.Forms.Label
End Class
