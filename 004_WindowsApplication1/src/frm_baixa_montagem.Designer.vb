<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_baixa_montagem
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
        Me.txt_id_montagem = New System.Windows.Forms.TextBox
        Me.txt_id_interno = New System.Windows.Forms.TextBox
        Me.bt_limpar = New System.Windows.Forms.Button
        Me.bt_sair = New System.Windows.Forms.Button
        Me.bt_baixar = New System.Windows.Forms.Button
        Me.dt_data_emissao = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt_erro_montador = New System.Windows.Forms.TextBox
        Me.txt_erro_transporte = New System.Windows.Forms.TextBox
        Me.txt_erro_projeto = New System.Windows.Forms.TextBox
        Me.txt_erro_fabrica = New System.Windows.Forms.TextBox
        Me.txt_cliente = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txt_valor_bruto = New System.Windows.Forms.TextBox
        Me.txt_valor_liquido = New System.Windows.Forms.TextBox
        Me.txt_perc_comissao = New System.Windows.Forms.TextBox
        Me.txt_valor_comissao = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txt_id_venda = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txt_equipe = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txt_observacao_termino = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.dt_termino_montagem = New System.Windows.Forms.DateTimePicker
        Me.chk_montagem_total = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Id Montagem"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(71, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Id Produto"
        '
        'txt_id_montagem
        '
        Me.txt_id_montagem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_montagem.Location = New System.Drawing.Point(117, 12)
        Me.txt_id_montagem.Name = "txt_id_montagem"
        Me.txt_id_montagem.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_montagem.TabIndex = 0
        '
        'txt_id_interno
        '
        Me.txt_id_interno.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_interno.Location = New System.Drawing.Point(50, 64)
        Me.txt_id_interno.Name = "txt_id_interno"
        Me.txt_id_interno.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_interno.TabIndex = 1
        '
        'bt_limpar
        '
        Me.bt_limpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_limpar.Image = My.Resources.Resources.limpar
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(292, 22)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(145, 46)
        Me.bt_limpar.TabIndex = 13
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_limpar.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.sair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(443, 22)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(145, 46)
        Me.bt_sair.TabIndex = 14
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'bt_baixar
        '
        Me.bt_baixar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_baixar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_baixar.Image = My.Resources.Resources.baixar
        Me.bt_baixar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_baixar.Location = New System.Drawing.Point(141, 22)
        Me.bt_baixar.Name = "bt_baixar"
        Me.bt_baixar.Size = New System.Drawing.Size(145, 46)
        Me.bt_baixar.TabIndex = 12
        Me.bt_baixar.Text = "Baixar [F4]"
        Me.bt_baixar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_baixar.UseVisualStyleBackColor = True
        '
        'dt_data_emissao
        '
        Me.dt_data_emissao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_emissao.Location = New System.Drawing.Point(236, 9)
        Me.dt_data_emissao.Name = "dt_data_emissao"
        Me.dt_data_emissao.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_emissao.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(11, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Erro do montador"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(109, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Erro do transporte"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(11, 109)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(91, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Erro do projeto"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(11, 144)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(91, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Erro da fábrica"
        '
        'txt_erro_montador
        '
        Me.txt_erro_montador.Location = New System.Drawing.Point(117, 45)
        Me.txt_erro_montador.Name = "txt_erro_montador"
        Me.txt_erro_montador.Size = New System.Drawing.Size(665, 20)
        Me.txt_erro_montador.TabIndex = 1
        '
        'txt_erro_transporte
        '
        Me.txt_erro_transporte.Location = New System.Drawing.Point(117, 76)
        Me.txt_erro_transporte.Name = "txt_erro_transporte"
        Me.txt_erro_transporte.Size = New System.Drawing.Size(665, 20)
        Me.txt_erro_transporte.TabIndex = 2
        '
        'txt_erro_projeto
        '
        Me.txt_erro_projeto.Location = New System.Drawing.Point(117, 109)
        Me.txt_erro_projeto.Name = "txt_erro_projeto"
        Me.txt_erro_projeto.Size = New System.Drawing.Size(665, 20)
        Me.txt_erro_projeto.TabIndex = 3
        '
        'txt_erro_fabrica
        '
        Me.txt_erro_fabrica.Location = New System.Drawing.Point(117, 144)
        Me.txt_erro_fabrica.Name = "txt_erro_fabrica"
        Me.txt_erro_fabrica.Size = New System.Drawing.Size(665, 20)
        Me.txt_erro_fabrica.TabIndex = 4
        '
        'txt_cliente
        '
        Me.txt_cliente.Location = New System.Drawing.Point(355, 12)
        Me.txt_cliente.Name = "txt_cliente"
        Me.txt_cliente.Size = New System.Drawing.Size(427, 20)
        Me.txt_cliente.TabIndex = 23
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 181)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Valor Bruto"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 209)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 13)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "Valor liquido"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 235)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 13)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Perc. Comissão"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(12, 261)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(93, 13)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "Valor Comissão"
        '
        'txt_valor_bruto
        '
        Me.txt_valor_bruto.Location = New System.Drawing.Point(117, 181)
        Me.txt_valor_bruto.Name = "txt_valor_bruto"
        Me.txt_valor_bruto.Size = New System.Drawing.Size(100, 20)
        Me.txt_valor_bruto.TabIndex = 5
        '
        'txt_valor_liquido
        '
        Me.txt_valor_liquido.Location = New System.Drawing.Point(117, 209)
        Me.txt_valor_liquido.Name = "txt_valor_liquido"
        Me.txt_valor_liquido.Size = New System.Drawing.Size(100, 20)
        Me.txt_valor_liquido.TabIndex = 6
        '
        'txt_perc_comissao
        '
        Me.txt_perc_comissao.Location = New System.Drawing.Point(117, 235)
        Me.txt_perc_comissao.Name = "txt_perc_comissao"
        Me.txt_perc_comissao.Size = New System.Drawing.Size(100, 20)
        Me.txt_perc_comissao.TabIndex = 7
        '
        'txt_valor_comissao
        '
        Me.txt_valor_comissao.Location = New System.Drawing.Point(117, 261)
        Me.txt_valor_comissao.Name = "txt_valor_comissao"
        Me.txt_valor_comissao.Size = New System.Drawing.Size(100, 20)
        Me.txt_valor_comissao.TabIndex = 8
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(71, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 13)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "Id Venda"
        '
        'txt_id_venda
        '
        Me.txt_id_venda.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_venda.Location = New System.Drawing.Point(53, 25)
        Me.txt_id_venda.Name = "txt_id_venda"
        Me.txt_id_venda.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_venda.TabIndex = 33
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txt_equipe)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.txt_id_venda)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txt_id_interno)
        Me.GroupBox2.Location = New System.Drawing.Point(585, 181)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(197, 140)
        Me.GroupBox2.TabIndex = 34
        Me.GroupBox2.TabStop = False
        '
        'txt_equipe
        '
        Me.txt_equipe.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_equipe.Location = New System.Drawing.Point(50, 111)
        Me.txt_equipe.Name = "txt_equipe"
        Me.txt_equipe.Size = New System.Drawing.Size(100, 20)
        Me.txt_equipe.TabIndex = 35
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(74, 91)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 13)
        Me.Label12.TabIndex = 34
        Me.Label12.Text = "Equipe"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(12, 287)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(75, 13)
        Me.Label13.TabIndex = 35
        Me.Label13.Text = "Observação"
        '
        'txt_observacao_termino
        '
        Me.txt_observacao_termino.Location = New System.Drawing.Point(117, 287)
        Me.txt_observacao_termino.MaxLength = 200
        Me.txt_observacao_termino.Multiline = True
        Me.txt_observacao_termino.Name = "txt_observacao_termino"
        Me.txt_observacao_termino.Size = New System.Drawing.Size(462, 34)
        Me.txt_observacao_termino.TabIndex = 9
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(11, 328)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(97, 13)
        Me.Label14.TabIndex = 36
        Me.Label14.Text = "Term Montagem"
        '
        'dt_termino_montagem
        '
        Me.dt_termino_montagem.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_termino_montagem.Location = New System.Drawing.Point(117, 328)
        Me.dt_termino_montagem.Name = "dt_termino_montagem"
        Me.dt_termino_montagem.Size = New System.Drawing.Size(100, 20)
        Me.dt_termino_montagem.TabIndex = 10
        '
        'chk_montagem_total
        '
        Me.chk_montagem_total.AutoSize = True
        Me.chk_montagem_total.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_montagem_total.ForeColor = System.Drawing.Color.Green
        Me.chk_montagem_total.Location = New System.Drawing.Point(236, 327)
        Me.chk_montagem_total.Name = "chk_montagem_total"
        Me.chk_montagem_total.Size = New System.Drawing.Size(158, 17)
        Me.chk_montagem_total.TabIndex = 37
        Me.chk_montagem_total.Text = "Baixar montagem total?"
        Me.chk_montagem_total.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.bt_limpar)
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Controls.Add(Me.bt_baixar)
        Me.Panel1.Location = New System.Drawing.Point(11, 354)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(771, 88)
        Me.Panel1.TabIndex = 38
        '
        'frm_baixa_montagem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(794, 457)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.chk_montagem_total)
        Me.Controls.Add(Me.dt_termino_montagem)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txt_observacao_termino)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.txt_valor_comissao)
        Me.Controls.Add(Me.txt_perc_comissao)
        Me.Controls.Add(Me.txt_valor_liquido)
        Me.Controls.Add(Me.txt_valor_bruto)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_cliente)
        Me.Controls.Add(Me.txt_erro_fabrica)
        Me.Controls.Add(Me.txt_erro_projeto)
        Me.Controls.Add(Me.txt_erro_transporte)
        Me.Controls.Add(Me.txt_erro_montador)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dt_data_emissao)
        Me.Controls.Add(Me.txt_id_montagem)
        Me.Controls.Add(Me.Label1)
        Me.KeyPreview = True
        Me.Name = "frm_baixa_montagem"
        Me.Text = "Baixa de montagem"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_id_montagem As System.Windows.Forms.TextBox
    Friend WithEvents txt_id_interno As System.Windows.Forms.TextBox
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_baixar As System.Windows.Forms.Button
    Friend WithEvents dt_data_emissao As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_erro_montador As System.Windows.Forms.TextBox
    Friend WithEvents txt_erro_transporte As System.Windows.Forms.TextBox
    Friend WithEvents txt_erro_projeto As System.Windows.Forms.TextBox
    Friend WithEvents txt_erro_fabrica As System.Windows.Forms.TextBox
    Friend WithEvents txt_cliente As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt_valor_bruto As System.Windows.Forms.TextBox
    Friend WithEvents txt_valor_liquido As System.Windows.Forms.TextBox
    Friend WithEvents txt_perc_comissao As System.Windows.Forms.TextBox
    Friend WithEvents txt_valor_comissao As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt_id_venda As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_equipe As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents bt_limpar As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt_observacao_termino As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents dt_termino_montagem As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk_montagem_total As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
