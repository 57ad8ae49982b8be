<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_pos_venda
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_id_venda = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_cliente = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_id_pos = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dt_data_pos = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmb_como_foi_atendimento = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_como_foi_atendimento = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmb_qual_foi_satisfacao_projeto = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_qual_foi_satisfacao_projeto = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmb_montagem_acordo_projeto = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_montagem_acordo_projeto = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmb_cumprimento_prazo_entrega = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_cumprimento_prazo_entrega = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmb_comportamento_entregador = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt_comportamento_entregador = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmb_comportamento_montador = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt_comportamento_montador = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmb_deixaram_ambiente_organizado = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txt_deixaram_ambiente_organizado = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmb_ficou_pendencia = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txt_ficou_pendencia = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmb_ficou_satisfeito = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txt_ficou_satisfeito = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cmb_intencao_nova_compra = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txt_intencao_nova_compra = New System.Windows.Forms.TextBox()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Venda"
        '
        'txt_id_venda
        '
        Me.txt_id_venda.Location = New System.Drawing.Point(162, 12)
        Me.txt_id_venda.Name = "txt_id_venda"
        Me.txt_id_venda.Size = New System.Drawing.Size(300, 20)
        Me.txt_id_venda.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Cliente"
        '
        'lbl_cliente
        '
        Me.lbl_cliente.AutoSize = True
        Me.lbl_cliente.Location = New System.Drawing.Point(162, 42)
        Me.lbl_cliente.Name = "lbl_cliente"
        Me.lbl_cliente.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Pós venda nº"
        '
        'txt_id_pos
        '
        Me.txt_id_pos.Location = New System.Drawing.Point(162, 66)
        Me.txt_id_pos.Name = "txt_id_pos"
        Me.txt_id_pos.Size = New System.Drawing.Size(300, 20)
        Me.txt_id_pos.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Data"
        '
        'dt_data_pos
        '
        Me.dt_data_pos.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dt_data_pos.Location = New System.Drawing.Point(162, 93)
        Me.dt_data_pos.Name = "dt_data_pos"
        Me.dt_data_pos.Size = New System.Drawing.Size(110, 20)
        Me.dt_data_pos.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Como foi o atendimento?"
        '
        'cmb_como_foi_atendimento
        '
        Me.cmb_como_foi_atendimento.FormattingEnabled = True
        Me.cmb_como_foi_atendimento.Location = New System.Drawing.Point(162, 120)
        Me.cmb_como_foi_atendimento.Name = "cmb_como_foi_atendimento"
        Me.cmb_como_foi_atendimento.Size = New System.Drawing.Size(300, 21)
        Me.cmb_como_foi_atendimento.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Observação"
        '
        'txt_como_foi_atendimento
        '
        Me.txt_como_foi_atendimento.Location = New System.Drawing.Point(162, 147)
        Me.txt_como_foi_atendimento.Name = "txt_como_foi_atendimento"
        Me.txt_como_foi_atendimento.Size = New System.Drawing.Size(300, 20)
        Me.txt_como_foi_atendimento.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 177)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Satisfação com o projeto?"
        '
        'cmb_qual_foi_satisfacao_projeto
        '
        Me.cmb_qual_foi_satisfacao_projeto.FormattingEnabled = True
        Me.cmb_qual_foi_satisfacao_projeto.Location = New System.Drawing.Point(162, 174)
        Me.cmb_qual_foi_satisfacao_projeto.Name = "cmb_qual_foi_satisfacao_projeto"
        Me.cmb_qual_foi_satisfacao_projeto.Size = New System.Drawing.Size(300, 21)
        Me.cmb_qual_foi_satisfacao_projeto.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 204)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Observação"
        '
        'txt_qual_foi_satisfacao_projeto
        '
        Me.txt_qual_foi_satisfacao_projeto.Location = New System.Drawing.Point(162, 201)
        Me.txt_qual_foi_satisfacao_projeto.Name = "txt_qual_foi_satisfacao_projeto"
        Me.txt_qual_foi_satisfacao_projeto.Size = New System.Drawing.Size(300, 20)
        Me.txt_qual_foi_satisfacao_projeto.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 231)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Montagem de acordo com o projeto?"
        '
        'cmb_montagem_acordo_projeto
        '
        Me.cmb_montagem_acordo_projeto.FormattingEnabled = True
        Me.cmb_montagem_acordo_projeto.Location = New System.Drawing.Point(162, 228)
        Me.cmb_montagem_acordo_projeto.Name = "cmb_montagem_acordo_projeto"
        Me.cmb_montagem_acordo_projeto.Size = New System.Drawing.Size(300, 21)
        Me.cmb_montagem_acordo_projeto.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 258)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Observação"
        '
        'txt_montagem_acordo_projeto
        '
        Me.txt_montagem_acordo_projeto.Location = New System.Drawing.Point(162, 255)
        Me.txt_montagem_acordo_projeto.Name = "txt_montagem_acordo_projeto"
        Me.txt_montagem_acordo_projeto.Size = New System.Drawing.Size(300, 20)
        Me.txt_montagem_acordo_projeto.TabIndex = 8
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 285)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Prazo de entrega cumprido?"
        '
        'cmb_cumprimento_prazo_entrega
        '
        Me.cmb_cumprimento_prazo_entrega.FormattingEnabled = True
        Me.cmb_cumprimento_prazo_entrega.Location = New System.Drawing.Point(162, 282)
        Me.cmb_cumprimento_prazo_entrega.Name = "cmb_cumprimento_prazo_entrega"
        Me.cmb_cumprimento_prazo_entrega.Size = New System.Drawing.Size(300, 21)
        Me.cmb_cumprimento_prazo_entrega.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 312)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Observação"
        '
        'txt_cumprimento_prazo_entrega
        '
        Me.txt_cumprimento_prazo_entrega.Location = New System.Drawing.Point(162, 309)
        Me.txt_cumprimento_prazo_entrega.Name = "txt_cumprimento_prazo_entrega"
        Me.txt_cumprimento_prazo_entrega.Size = New System.Drawing.Size(300, 20)
        Me.txt_cumprimento_prazo_entrega.TabIndex = 10
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(492, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Comportamento dos entregadores?"
        '
        'cmb_comportamento_entregador
        '
        Me.cmb_comportamento_entregador.FormattingEnabled = True
        Me.cmb_comportamento_entregador.Location = New System.Drawing.Point(642, 12)
        Me.cmb_comportamento_entregador.Name = "cmb_comportamento_entregador"
        Me.cmb_comportamento_entregador.Size = New System.Drawing.Size(300, 21)
        Me.cmb_comportamento_entregador.TabIndex = 11
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(492, 42)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Observação"
        '
        'txt_comportamento_entregador
        '
        Me.txt_comportamento_entregador.Location = New System.Drawing.Point(642, 39)
        Me.txt_comportamento_entregador.Name = "txt_comportamento_entregador"
        Me.txt_comportamento_entregador.Size = New System.Drawing.Size(300, 20)
        Me.txt_comportamento_entregador.TabIndex = 12
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(492, 69)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Comportamento dos montadores?"
        '
        'cmb_comportamento_montador
        '
        Me.cmb_comportamento_montador.FormattingEnabled = True
        Me.cmb_comportamento_montador.Location = New System.Drawing.Point(642, 66)
        Me.cmb_comportamento_montador.Name = "cmb_comportamento_montador"
        Me.cmb_comportamento_montador.Size = New System.Drawing.Size(300, 21)
        Me.cmb_comportamento_montador.TabIndex = 13
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(492, 96)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Observação"
        '
        'txt_comportamento_montador
        '
        Me.txt_comportamento_montador.Location = New System.Drawing.Point(642, 93)
        Me.txt_comportamento_montador.Name = "txt_comportamento_montador"
        Me.txt_comportamento_montador.Size = New System.Drawing.Size(300, 20)
        Me.txt_comportamento_montador.TabIndex = 14
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(492, 123)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Deixaram o ambiente organizado?"
        '
        'cmb_deixaram_ambiente_organizado
        '
        Me.cmb_deixaram_ambiente_organizado.FormattingEnabled = True
        Me.cmb_deixaram_ambiente_organizado.Location = New System.Drawing.Point(642, 120)
        Me.cmb_deixaram_ambiente_organizado.Name = "cmb_deixaram_ambiente_organizado"
        Me.cmb_deixaram_ambiente_organizado.Size = New System.Drawing.Size(300, 21)
        Me.cmb_deixaram_ambiente_organizado.TabIndex = 15
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(492, 150)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Observação"
        '
        'txt_deixaram_ambiente_organizado
        '
        Me.txt_deixaram_ambiente_organizado.Location = New System.Drawing.Point(642, 147)
        Me.txt_deixaram_ambiente_organizado.Name = "txt_deixaram_ambiente_organizado"
        Me.txt_deixaram_ambiente_organizado.Size = New System.Drawing.Size(300, 20)
        Me.txt_deixaram_ambiente_organizado.TabIndex = 16
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(492, 177)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Ficou pendência?"
        '
        'cmb_ficou_pendencia
        '
        Me.cmb_ficou_pendencia.FormattingEnabled = True
        Me.cmb_ficou_pendencia.Location = New System.Drawing.Point(642, 174)
        Me.cmb_ficou_pendencia.Name = "cmb_ficou_pendencia"
        Me.cmb_ficou_pendencia.Size = New System.Drawing.Size(300, 21)
        Me.cmb_ficou_pendencia.TabIndex = 17
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(492, 204)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Observação"
        '
        'txt_ficou_pendencia
        '
        Me.txt_ficou_pendencia.Location = New System.Drawing.Point(642, 201)
        Me.txt_ficou_pendencia.Name = "txt_ficou_pendencia"
        Me.txt_ficou_pendencia.Size = New System.Drawing.Size(300, 20)
        Me.txt_ficou_pendencia.TabIndex = 18
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(492, 231)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Ficou satisfeito?"
        '
        'cmb_ficou_satisfeito
        '
        Me.cmb_ficou_satisfeito.FormattingEnabled = True
        Me.cmb_ficou_satisfeito.Location = New System.Drawing.Point(642, 228)
        Me.cmb_ficou_satisfeito.Name = "cmb_ficou_satisfeito"
        Me.cmb_ficou_satisfeito.Size = New System.Drawing.Size(300, 21)
        Me.cmb_ficou_satisfeito.TabIndex = 19
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(492, 258)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Observação"
        '
        'txt_ficou_satisfeito
        '
        Me.txt_ficou_satisfeito.Location = New System.Drawing.Point(642, 255)
        Me.txt_ficou_satisfeito.Name = "txt_ficou_satisfeito"
        Me.txt_ficou_satisfeito.Size = New System.Drawing.Size(300, 20)
        Me.txt_ficou_satisfeito.TabIndex = 20
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(492, 285)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Intenção de nova compra?"
        '
        'cmb_intencao_nova_compra
        '
        Me.cmb_intencao_nova_compra.FormattingEnabled = True
        Me.cmb_intencao_nova_compra.Location = New System.Drawing.Point(642, 282)
        Me.cmb_intencao_nova_compra.Name = "cmb_intencao_nova_compra"
        Me.cmb_intencao_nova_compra.Size = New System.Drawing.Size(300, 21)
        Me.cmb_intencao_nova_compra.TabIndex = 21
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(492, 312)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Observação"
        '
        'txt_intencao_nova_compra
        '
        Me.txt_intencao_nova_compra.Location = New System.Drawing.Point(642, 309)
        Me.txt_intencao_nova_compra.Name = "txt_intencao_nova_compra"
        Me.txt_intencao_nova_compra.Size = New System.Drawing.Size(300, 20)
        Me.txt_intencao_nova_compra.TabIndex = 22
        '
        'bt_salvar
        '
        Me.bt_salvar.Location = New System.Drawing.Point(12, 342)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(110, 30)
        Me.bt_salvar.TabIndex = 23
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.UseVisualStyleBackColor = True
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.Location = New System.Drawing.Point(128, 342)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(110, 30)
        Me.bt_pesquisar.TabIndex = 24
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.UseVisualStyleBackColor = True
        '
        'bt_limpar
        '
        Me.bt_limpar.Location = New System.Drawing.Point(244, 342)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(110, 30)
        Me.bt_limpar.TabIndex = 25
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.Location = New System.Drawing.Point(360, 342)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(110, 30)
        Me.bt_sair.TabIndex = 26
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'frm_cad_pos_venda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(954, 384)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_id_venda)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl_cliente)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_id_pos)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dt_data_pos)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmb_como_foi_atendimento)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt_como_foi_atendimento)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmb_qual_foi_satisfacao_projeto)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txt_qual_foi_satisfacao_projeto)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmb_montagem_acordo_projeto)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txt_montagem_acordo_projeto)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cmb_cumprimento_prazo_entrega)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txt_cumprimento_prazo_entrega)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.cmb_comportamento_entregador)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txt_comportamento_entregador)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.cmb_comportamento_montador)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txt_comportamento_montador)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.cmb_deixaram_ambiente_organizado)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txt_deixaram_ambiente_organizado)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.cmb_ficou_pendencia)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txt_ficou_pendencia)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.cmb_ficou_satisfeito)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.txt_ficou_satisfeito)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.cmb_intencao_nova_compra)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.txt_intencao_nova_compra)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.bt_sair)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_cad_pos_venda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pós Venda"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txt_id_venda As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents lbl_cliente As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txt_id_pos As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents dt_data_pos As DateTimePicker
    Friend WithEvents Label5 As Label
    Friend WithEvents cmb_como_foi_atendimento As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txt_como_foi_atendimento As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents cmb_qual_foi_satisfacao_projeto As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txt_qual_foi_satisfacao_projeto As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents cmb_montagem_acordo_projeto As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txt_montagem_acordo_projeto As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents cmb_cumprimento_prazo_entrega As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents txt_cumprimento_prazo_entrega As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents cmb_comportamento_entregador As ComboBox
    Friend WithEvents Label14 As Label
    Friend WithEvents txt_comportamento_entregador As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents cmb_comportamento_montador As ComboBox
    Friend WithEvents Label16 As Label
    Friend WithEvents txt_comportamento_montador As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents cmb_deixaram_ambiente_organizado As ComboBox
    Friend WithEvents Label18 As Label
    Friend WithEvents txt_deixaram_ambiente_organizado As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents cmb_ficou_pendencia As ComboBox
    Friend WithEvents Label20 As Label
    Friend WithEvents txt_ficou_pendencia As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents cmb_ficou_satisfeito As ComboBox
    Friend WithEvents Label22 As Label
    Friend WithEvents txt_ficou_satisfeito As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents cmb_intencao_nova_compra As ComboBox
    Friend WithEvents Label24 As Label
    Friend WithEvents txt_intencao_nova_compra As TextBox
    Friend WithEvents bt_salvar As Button
    Friend WithEvents bt_pesquisar As Button
    Friend WithEvents bt_limpar As Button
    Friend WithEvents bt_sair As Button
End Class
