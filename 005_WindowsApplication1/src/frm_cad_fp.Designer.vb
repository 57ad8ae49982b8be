<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_fp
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
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_codigo_forma_pagamento = New System.Windows.Forms.TextBox()
        Me.txt_descricao_forma_pagamento = New System.Windows.Forms.TextBox()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_excluir = New System.Windows.Forms.Button()
        Me.lbl_mensagem = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb_lancar_financeiro = New System.Windows.Forms.ComboBox()
        Me.lbl_lancar_balancete = New System.Windows.Forms.Label()
        Me.lbl_dc = New System.Windows.Forms.Label()
        Me.cmb_descricao_conta_contabil = New System.Windows.Forms.ComboBox()
        Me.cmb_descricao_historico_conta = New System.Windows.Forms.ComboBox()
        Me.txt_id_conta_contabil = New System.Windows.Forms.TextBox()
        Me.txt_id_historico_conta = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl_tipo_despesa = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txt_taxa_mensal = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(165, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Código"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(165, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Descrição"
        '
        'txt_codigo_forma_pagamento
        '
        Me.txt_codigo_forma_pagamento.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_codigo_forma_pagamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_codigo_forma_pagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_codigo_forma_pagamento.Location = New System.Drawing.Point(296, 12)
        Me.txt_codigo_forma_pagamento.MaxLength = 6
        Me.txt_codigo_forma_pagamento.Name = "txt_codigo_forma_pagamento"
        Me.txt_codigo_forma_pagamento.Size = New System.Drawing.Size(116, 20)
        Me.txt_codigo_forma_pagamento.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txt_codigo_forma_pagamento, "Informe o codigo da forma de pagamento. Exemplo: 1")
        '
        'txt_descricao_forma_pagamento
        '
        Me.txt_descricao_forma_pagamento.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_descricao_forma_pagamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_descricao_forma_pagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_descricao_forma_pagamento.Location = New System.Drawing.Point(296, 36)
        Me.txt_descricao_forma_pagamento.MaxLength = 30
        Me.txt_descricao_forma_pagamento.Name = "txt_descricao_forma_pagamento"
        Me.txt_descricao_forma_pagamento.Size = New System.Drawing.Size(580, 20)
        Me.txt_descricao_forma_pagamento.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txt_descricao_forma_pagamento, "Informe o descrição da condição de pagamento. Exemplo: DINHEIRO")
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.White
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(12, 4)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(135, 45)
        Me.bt_salvar.TabIndex = 6
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.bt_salvar, "Salvar Registro")
        Me.bt_salvar.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(12, 207)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 10
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.bt_sair, "Sair do formulário")
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'bt_limpar
        '
        Me.bt_limpar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_limpar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_limpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.White
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(12, 157)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(135, 45)
        Me.bt_limpar.TabIndex = 9
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.bt_limpar, "Limpar formulário")
        Me.bt_limpar.UseVisualStyleBackColor = False
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_pesquisar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.White
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(12, 106)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(135, 45)
        Me.bt_pesquisar.TabIndex = 8
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.bt_pesquisar, "Pesquisar registro")
        Me.bt_pesquisar.UseVisualStyleBackColor = False
        '
        'bt_excluir
        '
        Me.bt_excluir.BackColor = System.Drawing.Color.SlateGray
        Me.bt_excluir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_excluir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_excluir.ForeColor = System.Drawing.Color.White
        Me.bt_excluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_excluir.Location = New System.Drawing.Point(12, 55)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(135, 45)
        Me.bt_excluir.TabIndex = 7
        Me.bt_excluir.Text = "Excluir [F3]"
        Me.bt_excluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.bt_excluir, "Excluir registro")
        Me.bt_excluir.UseVisualStyleBackColor = False
        '
        'lbl_mensagem
        '
        Me.lbl_mensagem.AutoSize = True
        Me.lbl_mensagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_mensagem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_mensagem.Location = New System.Drawing.Point(426, 13)
        Me.lbl_mensagem.Name = "lbl_mensagem"
        Me.lbl_mensagem.Size = New System.Drawing.Size(204, 13)
        Me.lbl_mensagem.TabIndex = 10
        Me.lbl_mensagem.Text = "Informe o código da forma de pagamento."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(165, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Lançar financeiro?"
        '
        'cmb_lancar_financeiro
        '
        Me.cmb_lancar_financeiro.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_lancar_financeiro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_lancar_financeiro.FormattingEnabled = True
        Me.cmb_lancar_financeiro.Items.AddRange(New Object() {"", "Sim", "Não"})
        Me.cmb_lancar_financeiro.Location = New System.Drawing.Point(296, 83)
        Me.cmb_lancar_financeiro.Name = "cmb_lancar_financeiro"
        Me.cmb_lancar_financeiro.Size = New System.Drawing.Size(116, 21)
        Me.cmb_lancar_financeiro.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.cmb_lancar_financeiro, "Esta condição de pagamento será lançada no financeiro? Escolha a opção.")
        '
        'lbl_lancar_balancete
        '
        Me.lbl_lancar_balancete.AutoSize = True
        Me.lbl_lancar_balancete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_lancar_balancete.Location = New System.Drawing.Point(824, 140)
        Me.lbl_lancar_balancete.Name = "lbl_lancar_balancete"
        Me.lbl_lancar_balancete.Size = New System.Drawing.Size(52, 13)
        Me.lbl_lancar_balancete.TabIndex = 73
        Me.lbl_lancar_balancete.Text = "Label12"
        '
        'lbl_dc
        '
        Me.lbl_dc.AutoSize = True
        Me.lbl_dc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_dc.Location = New System.Drawing.Point(824, 116)
        Me.lbl_dc.Name = "lbl_dc"
        Me.lbl_dc.Size = New System.Drawing.Size(52, 13)
        Me.lbl_dc.TabIndex = 72
        Me.lbl_dc.Text = "Label10"
        '
        'cmb_descricao_conta_contabil
        '
        Me.cmb_descricao_conta_contabil.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_descricao_conta_contabil.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_descricao_conta_contabil.FormattingEnabled = True
        Me.cmb_descricao_conta_contabil.Location = New System.Drawing.Point(417, 138)
        Me.cmb_descricao_conta_contabil.Name = "cmb_descricao_conta_contabil"
        Me.cmb_descricao_conta_contabil.Size = New System.Drawing.Size(393, 21)
        Me.cmb_descricao_conta_contabil.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.cmb_descricao_conta_contabil, "Escolha a conta contábil para esta forma de pagamento.")
        '
        'cmb_descricao_historico_conta
        '
        Me.cmb_descricao_historico_conta.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_descricao_historico_conta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_descricao_historico_conta.FormattingEnabled = True
        Me.cmb_descricao_historico_conta.Location = New System.Drawing.Point(417, 111)
        Me.cmb_descricao_historico_conta.Name = "cmb_descricao_historico_conta"
        Me.cmb_descricao_historico_conta.Size = New System.Drawing.Size(393, 21)
        Me.cmb_descricao_historico_conta.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.cmb_descricao_historico_conta, "Escolha a conta de resultado para esta forma de pagamento")
        '
        'txt_id_conta_contabil
        '
        Me.txt_id_conta_contabil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_conta_contabil.Enabled = False
        Me.txt_id_conta_contabil.Location = New System.Drawing.Point(296, 138)
        Me.txt_id_conta_contabil.Name = "txt_id_conta_contabil"
        Me.txt_id_conta_contabil.Size = New System.Drawing.Size(116, 20)
        Me.txt_id_conta_contabil.TabIndex = 68
        '
        'txt_id_historico_conta
        '
        Me.txt_id_historico_conta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_historico_conta.Enabled = False
        Me.txt_id_historico_conta.Location = New System.Drawing.Point(296, 111)
        Me.txt_id_historico_conta.Name = "txt_id_historico_conta"
        Me.txt_id_historico_conta.Size = New System.Drawing.Size(116, 20)
        Me.txt_id_historico_conta.TabIndex = 66
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(165, 138)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 13)
        Me.Label8.TabIndex = 71
        Me.Label8.Text = "Conta contábil"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(165, 111)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 13)
        Me.Label7.TabIndex = 70
        Me.Label7.Text = "Conta de resultado"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(165, 164)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 13)
        Me.Label4.TabIndex = 75
        Me.Label4.Text = "Tipo de Despesa"
        '
        'lbl_tipo_despesa
        '
        Me.lbl_tipo_despesa.AutoSize = True
        Me.lbl_tipo_despesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_tipo_despesa.Location = New System.Drawing.Point(298, 164)
        Me.lbl_tipo_despesa.Name = "lbl_tipo_despesa"
        Me.lbl_tipo_despesa.Size = New System.Drawing.Size(39, 13)
        Me.lbl_tipo_despesa.TabIndex = 76
        Me.lbl_tipo_despesa.Text = "Label5"
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'txt_taxa_mensal
        '
        Me.txt_taxa_mensal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_taxa_mensal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_taxa_mensal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_taxa_mensal.Location = New System.Drawing.Point(296, 60)
        Me.txt_taxa_mensal.MaxLength = 6
        Me.txt_taxa_mensal.Name = "txt_taxa_mensal"
        Me.txt_taxa_mensal.Size = New System.Drawing.Size(116, 20)
        Me.txt_taxa_mensal.TabIndex = 78
        Me.txt_taxa_mensal.Text = "0,00"
        Me.ToolTip1.SetToolTip(Me.txt_taxa_mensal, "Informe a taxa mensal de juros")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(165, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 77
        Me.Label5.Text = "Taxa mensal"
        '
        'frm_cad_fp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(893, 266)
        Me.Controls.Add(Me.txt_taxa_mensal)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.bt_excluir)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.lbl_tipo_despesa)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.bt_limpar)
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
        Me.Name = "frm_cad_fp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Cadastro e Manutenção de Forma de Pagamento"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txt_codigo_forma_pagamento As TextBox
    Friend WithEvents txt_descricao_forma_pagamento As TextBox
    Friend WithEvents bt_salvar As Button
    Friend WithEvents bt_sair As Button
    Friend WithEvents bt_limpar As Button
    Friend WithEvents bt_pesquisar As Button
    Friend WithEvents bt_excluir As Button
    Friend WithEvents lbl_mensagem As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents cmb_lancar_financeiro As ComboBox
    Friend WithEvents lbl_lancar_balancete As Label
    Friend WithEvents lbl_dc As Label
    Friend WithEvents cmb_descricao_conta_contabil As ComboBox
    Friend WithEvents cmb_descricao_historico_conta As ComboBox
    Friend WithEvents txt_id_conta_contabil As TextBox
    Friend WithEvents txt_id_historico_conta As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents lbl_tipo_despesa As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents txt_taxa_mensal As TextBox
    Friend WithEvents Label5 As Label
End Class
