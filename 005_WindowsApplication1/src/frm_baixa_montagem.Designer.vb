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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_id_montagem = New System.Windows.Forms.TextBox()
        Me.txt_id_interno = New System.Windows.Forms.TextBox()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.dt_data_emissao = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_erro_montador = New System.Windows.Forms.TextBox()
        Me.txt_erro_transporte = New System.Windows.Forms.TextBox()
        Me.txt_erro_projeto = New System.Windows.Forms.TextBox()
        Me.txt_erro_fabrica = New System.Windows.Forms.TextBox()
        Me.txt_cliente = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_valor_bruto = New System.Windows.Forms.TextBox()
        Me.txt_valor_liquido = New System.Windows.Forms.TextBox()
        Me.txt_perc_comissao = New System.Windows.Forms.TextBox()
        Me.txt_valor_comissao = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_id_venda = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_observacao_termino = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.dt_termino_montagem = New System.Windows.Forms.DateTimePicker()
        Me.chk_montagem_total = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmb_equipe_1 = New System.Windows.Forms.ComboBox()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.bt_baixar = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmb_equipe = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.dbg_montagem = New System.Windows.Forms.DataGridView()
        Me.IDAmbiente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Montagem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txt_mostra_comissao = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        CType(Me.dbg_montagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(182, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Id Montagem"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(58, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Id Produto"
        '
        'txt_id_montagem
        '
        Me.txt_id_montagem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_montagem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_montagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_montagem.Location = New System.Drawing.Point(254, 12)
        Me.txt_id_montagem.Name = "txt_id_montagem"
        Me.txt_id_montagem.Size = New System.Drawing.Size(102, 20)
        Me.txt_id_montagem.TabIndex = 0
        '
        'txt_id_interno
        '
        Me.txt_id_interno.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_interno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_interno.Location = New System.Drawing.Point(20, 69)
        Me.txt_id_interno.Name = "txt_id_interno"
        Me.txt_id_interno.Size = New System.Drawing.Size(142, 20)
        Me.txt_id_interno.TabIndex = 17
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(16, 112)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(137, 45)
        Me.bt_sair.TabIndex = 16
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'dt_data_emissao
        '
        Me.dt_data_emissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_emissao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_emissao.Location = New System.Drawing.Point(373, 12)
        Me.dt_data_emissao.Name = "dt_data_emissao"
        Me.dt_data_emissao.Size = New System.Drawing.Size(102, 20)
        Me.dt_data_emissao.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(162, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Erro do montador"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(160, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Erro do transporte"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(174, 89)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Erro do projeto"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(174, 113)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Erro da fábrica"
        '
        'txt_erro_montador
        '
        Me.txt_erro_montador.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_erro_montador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_erro_montador.Location = New System.Drawing.Point(254, 36)
        Me.txt_erro_montador.Name = "txt_erro_montador"
        Me.txt_erro_montador.Size = New System.Drawing.Size(667, 20)
        Me.txt_erro_montador.TabIndex = 3
        '
        'txt_erro_transporte
        '
        Me.txt_erro_transporte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_erro_transporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_erro_transporte.Location = New System.Drawing.Point(254, 60)
        Me.txt_erro_transporte.Name = "txt_erro_transporte"
        Me.txt_erro_transporte.Size = New System.Drawing.Size(667, 20)
        Me.txt_erro_transporte.TabIndex = 4
        '
        'txt_erro_projeto
        '
        Me.txt_erro_projeto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_erro_projeto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_erro_projeto.Location = New System.Drawing.Point(254, 85)
        Me.txt_erro_projeto.Name = "txt_erro_projeto"
        Me.txt_erro_projeto.Size = New System.Drawing.Size(667, 20)
        Me.txt_erro_projeto.TabIndex = 5
        '
        'txt_erro_fabrica
        '
        Me.txt_erro_fabrica.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_erro_fabrica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_erro_fabrica.Location = New System.Drawing.Point(254, 109)
        Me.txt_erro_fabrica.Name = "txt_erro_fabrica"
        Me.txt_erro_fabrica.Size = New System.Drawing.Size(667, 20)
        Me.txt_erro_fabrica.TabIndex = 6
        '
        'txt_cliente
        '
        Me.txt_cliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cliente.Location = New System.Drawing.Point(492, 12)
        Me.txt_cliente.Name = "txt_cliente"
        Me.txt_cliente.Size = New System.Drawing.Size(429, 20)
        Me.txt_cliente.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(187, 138)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Valor Bruto"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(187, 163)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "Valor liquido"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(172, 188)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 13)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Perc. Comissão"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(172, 214)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 13)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "Valor Comissão"
        '
        'txt_valor_bruto
        '
        Me.txt_valor_bruto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_bruto.Enabled = False
        Me.txt_valor_bruto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_bruto.Location = New System.Drawing.Point(254, 134)
        Me.txt_valor_bruto.Name = "txt_valor_bruto"
        Me.txt_valor_bruto.Size = New System.Drawing.Size(102, 20)
        Me.txt_valor_bruto.TabIndex = 7
        '
        'txt_valor_liquido
        '
        Me.txt_valor_liquido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_liquido.Enabled = False
        Me.txt_valor_liquido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_liquido.Location = New System.Drawing.Point(254, 159)
        Me.txt_valor_liquido.Name = "txt_valor_liquido"
        Me.txt_valor_liquido.Size = New System.Drawing.Size(102, 20)
        Me.txt_valor_liquido.TabIndex = 8
        '
        'txt_perc_comissao
        '
        Me.txt_perc_comissao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_perc_comissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_perc_comissao.Location = New System.Drawing.Point(254, 184)
        Me.txt_perc_comissao.Name = "txt_perc_comissao"
        Me.txt_perc_comissao.Size = New System.Drawing.Size(102, 20)
        Me.txt_perc_comissao.TabIndex = 9
        '
        'txt_valor_comissao
        '
        Me.txt_valor_comissao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_comissao.Enabled = False
        Me.txt_valor_comissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_comissao.Location = New System.Drawing.Point(254, 210)
        Me.txt_valor_comissao.Name = "txt_valor_comissao"
        Me.txt_valor_comissao.Size = New System.Drawing.Size(102, 20)
        Me.txt_valor_comissao.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(59, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 13)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "Id Venda"
        '
        'txt_id_venda
        '
        Me.txt_id_venda.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_venda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_venda.Location = New System.Drawing.Point(20, 30)
        Me.txt_id_venda.Name = "txt_id_venda"
        Me.txt_id_venda.Size = New System.Drawing.Size(142, 20)
        Me.txt_id_venda.TabIndex = 16
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(66, 96)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 13)
        Me.Label12.TabIndex = 34
        Me.Label12.Text = "Equipe"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(164, 238)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 13)
        Me.Label13.TabIndex = 35
        Me.Label13.Text = "Observação"
        '
        'txt_observacao_termino
        '
        Me.txt_observacao_termino.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_observacao_termino.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_observacao_termino.Location = New System.Drawing.Point(254, 235)
        Me.txt_observacao_termino.MaxLength = 200
        Me.txt_observacao_termino.Multiline = True
        Me.txt_observacao_termino.Name = "txt_observacao_termino"
        Me.txt_observacao_termino.Size = New System.Drawing.Size(464, 65)
        Me.txt_observacao_termino.TabIndex = 12
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(168, 307)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(84, 13)
        Me.Label14.TabIndex = 36
        Me.Label14.Text = "Term Montagem"
        '
        'dt_termino_montagem
        '
        Me.dt_termino_montagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_termino_montagem.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_termino_montagem.Location = New System.Drawing.Point(254, 305)
        Me.dt_termino_montagem.Name = "dt_termino_montagem"
        Me.dt_termino_montagem.ShowCheckBox = True
        Me.dt_termino_montagem.Size = New System.Drawing.Size(102, 20)
        Me.dt_termino_montagem.TabIndex = 13
        '
        'chk_montagem_total
        '
        Me.chk_montagem_total.AutoSize = True
        Me.chk_montagem_total.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_montagem_total.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chk_montagem_total.Location = New System.Drawing.Point(373, 306)
        Me.chk_montagem_total.Name = "chk_montagem_total"
        Me.chk_montagem_total.Size = New System.Drawing.Size(158, 17)
        Me.chk_montagem_total.TabIndex = 13
        Me.chk_montagem_total.Text = "Baixar montagem total?"
        Me.chk_montagem_total.UseVisualStyleBackColor = True
        Me.chk_montagem_total.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cmb_equipe_1)
        Me.Panel1.Controls.Add(Me.txt_id_venda)
        Me.Panel1.Controls.Add(Me.txt_id_interno)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(728, 137)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(192, 163)
        Me.Panel1.TabIndex = 38
        '
        'cmb_equipe_1
        '
        Me.cmb_equipe_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_equipe_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_equipe_1.FormattingEnabled = True
        Me.cmb_equipe_1.Location = New System.Drawing.Point(20, 112)
        Me.cmb_equipe_1.Name = "cmb_equipe_1"
        Me.cmb_equipe_1.Size = New System.Drawing.Size(142, 21)
        Me.cmb_equipe_1.TabIndex = 35
        '
        'bt_limpar
        '
        Me.bt_limpar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_limpar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_limpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.White
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(16, 62)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(137, 45)
        Me.bt_limpar.TabIndex = 15
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_limpar.UseVisualStyleBackColor = False
        '
        'bt_baixar
        '
        Me.bt_baixar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_baixar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_baixar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_baixar.ForeColor = System.Drawing.Color.White
        Me.bt_baixar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_baixar.Location = New System.Drawing.Point(16, 13)
        Me.bt_baixar.Name = "bt_baixar"
        Me.bt_baixar.Size = New System.Drawing.Size(137, 45)
        Me.bt_baixar.TabIndex = 14
        Me.bt_baixar.Text = "Baixar [F4]"
        Me.bt_baixar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_baixar.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(91, 322)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 13)
        Me.Label15.TabIndex = 39
        Me.Label15.Text = "Equipe"
        Me.Label15.Visible = False
        '
        'cmb_equipe
        '
        Me.cmb_equipe.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_equipe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_equipe.FormattingEnabled = True
        Me.cmb_equipe.Location = New System.Drawing.Point(85, 344)
        Me.cmb_equipe.Name = "cmb_equipe"
        Me.cmb_equipe.Size = New System.Drawing.Size(121, 21)
        Me.cmb_equipe.TabIndex = 11
        Me.cmb_equipe.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(192, 138)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(59, 13)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "Valor Bruto"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(187, 163)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 13)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "Valor liquido"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(172, 188)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 13)
        Me.Label18.TabIndex = 26
        Me.Label18.Text = "Perc. Comissão"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(172, 214)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(79, 13)
        Me.Label19.TabIndex = 27
        Me.Label19.Text = "Valor Comissão"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(185, 238)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 13)
        Me.Label20.TabIndex = 35
        Me.Label20.Text = "Observação"
        '
        'TextBox5
        '
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(254, 235)
        Me.TextBox5.MaxLength = 200
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(464, 65)
        Me.TextBox5.TabIndex = 12
        Me.TextBox5.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(169, 307)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(84, 13)
        Me.Label21.TabIndex = 36
        Me.Label21.Text = "Term Montagem"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(42, 182)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(102, 20)
        Me.DateTimePicker1.TabIndex = 13
        Me.DateTimePicker1.Visible = False
        '
        'dbg_montagem
        '
        Me.dbg_montagem.BackgroundColor = System.Drawing.Color.White
        Me.dbg_montagem.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_montagem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_montagem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDAmbiente, Me.Produto, Me.Montagem})
        Me.dbg_montagem.Location = New System.Drawing.Point(207, 334)
        Me.dbg_montagem.Name = "dbg_montagem"
        Me.dbg_montagem.RowHeadersVisible = False
        Me.dbg_montagem.Size = New System.Drawing.Size(714, 150)
        Me.dbg_montagem.TabIndex = 40
        '
        'IDAmbiente
        '
        Me.IDAmbiente.HeaderText = "ID Ambiente"
        Me.IDAmbiente.Name = "IDAmbiente"
        '
        'Produto
        '
        Me.Produto.HeaderText = "Produto"
        Me.Produto.Name = "Produto"
        Me.Produto.Width = 500
        '
        'Montagem
        '
        Me.Montagem.HeaderText = "Montado?"
        Me.Montagem.Name = "Montagem"
        '
        'txt_mostra_comissao
        '
        Me.txt_mostra_comissao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_mostra_comissao.Enabled = False
        Me.txt_mostra_comissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_mostra_comissao.Location = New System.Drawing.Point(254, 184)
        Me.txt_mostra_comissao.Name = "txt_mostra_comissao"
        Me.txt_mostra_comissao.Size = New System.Drawing.Size(102, 20)
        Me.txt_mostra_comissao.TabIndex = 42
        '
        'frm_baixa_montagem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(935, 495)
        Me.Controls.Add(Me.bt_baixar)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.txt_mostra_comissao)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.dbg_montagem)
        Me.Controls.Add(Me.cmb_equipe)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.chk_montagem_total)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.dt_termino_montagem)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txt_observacao_termino)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txt_valor_comissao)
        Me.Controls.Add(Me.txt_perc_comissao)
        Me.Controls.Add(Me.txt_valor_liquido)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txt_valor_bruto)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label16)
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
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_baixa_montagem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Baixa de montagem"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dbg_montagem, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents bt_limpar As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt_observacao_termino As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents dt_termino_montagem As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk_montagem_total As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmb_equipe As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_equipe_1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dbg_montagem As System.Windows.Forms.DataGridView
    Friend WithEvents txt_mostra_comissao As System.Windows.Forms.TextBox
    Friend WithEvents IDAmbiente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Produto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Montagem As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
