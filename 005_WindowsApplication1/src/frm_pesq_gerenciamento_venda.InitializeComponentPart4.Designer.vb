Partial Class frm_pesq_gerenciamento_venda
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.bt_credito.Location = New System.Drawing.Point(1052, 31)
        Me.bt_credito.Name = "bt_credito"
        Me.bt_credito.Size = New System.Drawing.Size(114, 48)
        Me.bt_credito.TabIndex = 29
        Me.bt_credito.Text = "C"
        Me.bt_credito.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(769, 59)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(47, 13)
        Me.Label25.TabIndex = 31
        Me.Label25.Text = "Garantia"
        Me.Label25.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = My.Resources.Resources.bt_pesquisar
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(1179, 30)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(148, 48)
        Me.Button2.TabIndex = 30
        Me.Button2.Text = "Gerar Extrato"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'bt_debito
        '
        Me.bt_debito.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_debito.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_debito.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_debito.Location = New System.Drawing.Point(929, 31)
        Me.bt_debito.Name = "bt_debito"
        Me.bt_debito.Size = New System.Drawing.Size(114, 48)
        Me.bt_debito.TabIndex = 28
        Me.bt_debito.Text = "D"
        Me.bt_debito.UseVisualStyleBackColor = False
        '
        'txt_total
        '
        Me.txt_total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_total.Enabled = False
        Me.txt_total.Location = New System.Drawing.Point(655, 56)
        Me.txt_total.Name = "txt_total"
        Me.txt_total.Size = New System.Drawing.Size(107, 20)
        Me.txt_total.TabIndex = 27
        Me.txt_total.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(618, 60)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(31, 13)
        Me.Label24.TabIndex = 26
        Me.Label24.Text = "Total"
        Me.Label24.Visible = False
        '
        'txt_desconto
        '
        Me.txt_desconto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_desconto.Location = New System.Drawing.Point(494, 57)
        Me.txt_desconto.Name = "txt_desconto"
        Me.txt_desconto.Size = New System.Drawing.Size(108, 20)
        Me.txt_desconto.TabIndex = 25
        Me.txt_desconto.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(435, 60)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 13)
        Me.Label23.TabIndex = 24
        Me.Label23.Text = "Desconto"
        Me.Label23.Visible = False
        '
        'txt_subtotal
        '
        Me.txt_subtotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_subtotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_subtotal.Location = New System.Drawing.Point(320, 57)
        Me.txt_subtotal.Name = "txt_subtotal"
        Me.txt_subtotal.Size = New System.Drawing.Size(108, 20)
        Me.txt_subtotal.TabIndex = 23
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(268, 59)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(31, 13)
        Me.Label22.TabIndex = 22
        Me.Label22.Text = "Valor"
        '
        'cmb_forma_pagto
        '
        Me.cmb_forma_pagto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_forma_pagto.FormattingEnabled = True
        Me.cmb_forma_pagto.Location = New System.Drawing.Point(54, 57)
        Me.cmb_forma_pagto.Name = "cmb_forma_pagto"
        Me.cmb_forma_pagto.Size = New System.Drawing.Size(208, 21)
        Me.cmb_forma_pagto.TabIndex = 21
        '
        'txt_forma_pagto
        '
        Me.txt_forma_pagto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_forma_pagto.Enabled = False
        Me.txt_forma_pagto.Location = New System.Drawing.Point(54, 58)
        Me.txt_forma_pagto.Name = "txt_forma_pagto"
        Me.txt_forma_pagto.Size = New System.Drawing.Size(69, 20)
        Me.txt_forma_pagto.TabIndex = 20
        Me.txt_forma_pagto.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(4, 58)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(38, 13)
        Me.Label21.TabIndex = 19
        Me.Label21.Text = "F.Pgto"
        '
        'txt_ambiente
        '
        Me.txt_ambiente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_ambiente.Location = New System.Drawing.Point(582, 31)
        Me.txt_ambiente.Name = "txt_ambiente"
        Me.txt_ambiente.Size = New System.Drawing.Size(327, 20)
        Me.txt_ambiente.TabIndex = 18
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(524, 33)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(51, 13)
        Me.Label20.TabIndex = 17
        Me.Label20.Text = "Ambiente"
        '
        'txt_cliente
        '
        Me.txt_cliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cliente.Location = New System.Drawing.Point(53, 31)
        Me.txt_cliente.Name = "txt_cliente"
        Me.txt_cliente.Size = New System.Drawing.Size(464, 20)
        Me.txt_cliente.TabIndex = 16
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(4, 31)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(39, 13)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "Cliente"
        '
        'txt_id_ped_fabrica
        '
        Me.txt_id_ped_fabrica.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_ped_fabrica.Location = New System.Drawing.Point(1228, 6)
        Me.txt_id_ped_fabrica.Name = "txt_id_ped_fabrica"
        Me.txt_id_ped_fabrica.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_ped_fabrica.TabIndex = 14
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(1176, 9)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(50, 13)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "Ped.Fáb."
        '
        'txt_id_loja
        '
        Me.txt_id_loja.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_loja.Location = New System.Drawing.Point(1115, 5)
        Me.txt_id_loja.Name = "txt_id_loja"
        Me.txt_id_loja.Size = New System.Drawing.Size(55, 20)
        Me.txt_id_loja.TabIndex = 12
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(1083, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(27, 13)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "Loja"
        '
        'txt_id_ambiente
        '
        Me.txt_id_ambiente.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_ambiente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_ambiente.Location = New System.Drawing.Point(1003, 5)
        Me.txt_id_ambiente.Name = "txt_id_ambiente"
        Me.txt_id_ambiente.Size = New System.Drawing.Size(68, 20)
        Me.txt_id_ambiente.TabIndex = 10
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(952, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(51, 13)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "Ambiente"
        '
        'txt_id_venda
        '
        Me.txt_id_venda.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_venda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_venda.Location = New System.Drawing.Point(845, 5)
        Me.txt_id_venda.Name = "txt_id_venda"
        Me.txt_id_venda.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_venda.TabIndex = 8
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(789, 7)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(50, 13)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "Id.Venda"
        '
        'dt_data_emissao
        '
        Me.dt_data_emissao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_emissao.Location = New System.Drawing.Point(167, 3)
        Me.dt_data_emissao.Name = "dt_data_emissao"
        Me.dt_data_emissao.Size = New System.Drawing.Size(95, 20)
        Me.dt_data_emissao.TabIndex = 6
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(130, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(30, 13)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "Data"
        '
        'cmb_razao_social
        '
        Me.cmb_razao_social.FormattingEnabled = True
        Me.cmb_razao_social.Location = New System.Drawing.Point(414, 5)
        Me.cmb_razao_social.Name = "cmb_razao_social"
        Me.cmb_razao_social.Size = New System.Drawing.Size(368, 21)
        Me.cmb_razao_social.TabIndex = 4
        '
        'txt_id_fornecedor
        '
        Me.txt_id_fornecedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_fornecedor.Enabled = False
        Me.txt_id_fornecedor.Location = New System.Drawing.Point(336, 5)
        Me.txt_id_fornecedor.Name = "txt_id_fornecedor"
        Me.txt_id_fornecedor.Size = New System.Drawing.Size(71, 20)
        Me.txt_id_fornecedor.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(268, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Fornecedor"
        '
        'txt_id_lancamento
        '
        Me.txt_id_lancamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_lancamento.Location = New System.Drawing.Point(54, 4)
        Me.txt_id_lancamento.Name = "txt_id_lancamento"
        Me.txt_id_lancamento.Size = New System.Drawing.Size(69, 20)
        Me.txt_id_lancamento.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(4, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Id.Lçto."
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.lbl_valor_deflacionado)
        Me.TabPage4.Controls.Add(Me.lbl_valor_total)
        Me.TabPage4.Controls.Add(Me.Label63)
        Me.TabPage4.Controls.Add(Me.Label60)
        Me.TabPage4.Controls.Add(Me.Panel8)
        Me.TabPage4.Controls.Add(Me.TabControl2)
        Me.TabPage4.Controls.Add(Me.Panel6)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1335, 582)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Montagens"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'lbl_valor_deflacionado
        '
        Me.lbl_valor_deflacionado.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_deflacionado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_valor_deflacionado.Location = New System.Drawing.Point(1085, 415)
        Me.lbl_valor_deflacionado.Name = "lbl_valor_deflacionado"
        Me.lbl_valor_deflacionado.Size = New System.Drawing.Size(237, 23)
        Me.lbl_valor_deflacionado.TabIndex = 7
        Me.lbl_valor_deflacionado.Text = "0,00"
        Me.lbl_valor_deflacionado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_valor_total
        '
        Me.lbl_valor_total.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_total.ForeColor = System.Drawing.Color.Green
        Me.lbl_valor_total.Location = New System.Drawing.Point(1082, 339)
        Me.lbl_valor_total.Name = "lbl_valor_total"
        Me.lbl_valor_total.Size = New System.Drawing.Size(237, 23)
        Me.lbl_valor_total.TabIndex = 5
        Me.lbl_valor_total.Text = "0,00"
        Me.lbl_valor_total.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Green
        Me.Label63.Location = New System.Drawing.Point(1083, 316)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(237, 23)
        Me.Label63.TabIndex = 6
        Me.Label63.Text = "Valor das Montagens"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label60.Location = New System.Drawing.Point(1082, 390)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(237, 23)
        Me.Label60.TabIndex = 4
        Me.Label60.Text = "Comissão do Montador"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.SlateGray
        Me.Panel8.Controls.Add(Me.bt_salvar)
        Me.Panel8.Controls.Add(Me.txt_id_montagem)
        Me.Panel8.Controls.Add(Me.Label29)
        Me.Panel8.Location = New System.Drawing.Point(1086, 101)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(237, 184)
        Me.Panel8.TabIndex = 3
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.White
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(43, 92)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(154, 45)
        Me.bt_salvar.TabIndex = 29
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_salvar.UseVisualStyleBackColor = False
        '
        'txt_id_montagem
        '
        Me.txt_id_montagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_montagem.Location = New System.Drawing.Point(43, 63)
        Me.txt_id_montagem.Name = "txt_id_montagem"
        Me.txt_id_montagem.Size = New System.Drawing.Size(154, 22)
        Me.txt_id_montagem.TabIndex = 1
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(40, 44)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(157, 16)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Informar Id.Montagem"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Location = New System.Drawing.Point(14, 80)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(1066, 461)
        Me.TabControl2.TabIndex = 2
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.dbg_montagem)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(1058, 435)
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "Periodo"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'dbg_montagem
        '
        Me.dbg_montagem.BackgroundColor = System.Drawing.Color.White
        Me.dbg_montagem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_montagem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdEquipe, Me.IdVendaMontagem, Me.IdMontagem, Me.ClienteMontagem, Me.AmbienteMontagem, Me.TerminoMontagem, Me.valor_liquido, Me.VlrLiquidoA, Me.IdInterno})
        Me.dbg_montagem.Location = New System.Drawing.Point(6, 6)
        Me.dbg_montagem.Name = "dbg_montagem"
        Me.dbg_montagem.RowHeadersVisible = False
        Me.dbg_montagem.Size = New System.Drawing.Size(1043, 402)
        Me.dbg_montagem.TabIndex = 1
        '
        'IdEquipe
        '
        Me.IdEquipe.HeaderText = "Montador"
        Me.IdEquipe.Name = "IdEquipe"
        '
        'IdVendaMontagem
        '
        Me.IdVendaMontagem.HeaderText = "Id.Venda"
        Me.IdVendaMontagem.Name = "IdVendaMontagem"
        Me.IdVendaMontagem.Width = 75
        '
        'IdMontagem
        '
        Me.IdMontagem.HeaderText = "Id.Montagem"
        Me.IdMontagem.Name = "IdMontagem"
        Me.IdMontagem.Width = 75
        '
        'ClienteMontagem
        '
        Me.ClienteMontagem.HeaderText = "Cliente "
        Me.ClienteMontagem.Name = "ClienteMontagem"
        Me.ClienteMontagem.Width = 250
        '
        'AmbienteMontagem
        '
        Me.AmbienteMontagem.HeaderText = "Ambiente"
        Me.AmbienteMontagem.Name = "AmbienteMontagem"
        Me.AmbienteMontagem.Width = 250
        '
        'TerminoMontagem
        '
        Me.TerminoMontagem.HeaderText = "Termino Montagem"
        Me.TerminoMontagem.Name = "TerminoMontagem"
        Me.TerminoMontagem.Width = 75
        '
        'valor_liquido
        '
        Me.valor_liquido.HeaderText = "Vlr.Liquido"
        Me.valor_liquido.Name = "valor_liquido"
        '
        'VlrLiquidoA
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.VlrLiquidoA.DefaultCellStyle = DataGridViewCellStyle5
        Me.VlrLiquidoA.HeaderText = "Comissão"
        Me.VlrLiquidoA.Name = "VlrLiquidoA"
        '
        'IdInterno
        '
        Me.IdInterno.HeaderText = "ID"
        Me.IdInterno.Name = "IdInterno"
        Me.IdInterno.ReadOnly = True
        Me.IdInterno.Visible = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.SlateGray
        Me.Panel6.Controls.Add(Me.Button3)
        Me.Panel6.Controls.Add(Me.cmb_montador)
        Me.Panel6.Controls.Add(Me.txt_montador)
        Me.Panel6.Controls.Add(Me.Label26)
        Me.Panel6.Location = New System.Drawing.Point(14, 9)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1320, 64)
        Me.Panel6.TabIndex = 0
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.SlateGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(1112, 9)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(166, 45)
        Me.Button3.TabIndex = 52
        Me.Button3.Text = "Pesquisar [F4]"
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button3.UseVisualStyleBackColor = False
        '
        'cmb_montador
        '
        Me.cmb_montador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_montador.FormattingEnabled = True
        Me.cmb_montador.Location = New System.Drawing.Point(193, 20)
        Me.cmb_montador.Name = "cmb_montador"
        Me.cmb_montador.Size = New System.Drawing.Size(465, 21)
        Me.cmb_montador.TabIndex = 2
        '
        'txt_montador
        '
        Me.txt_montador.Enabled = False
        Me.txt_montador.Location = New System.Drawing.Point(86, 20)
        Me.txt_montador.Name = "txt_montador"
        Me.txt_montador.Size = New System.Drawing.Size(100, 20)
        Me.txt_montador.TabIndex = 1
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(14, 23)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(68, 15)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Montador"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Panel7)
        Me.TabPage5.Controls.Add(Me.dbg_requisicao)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1335, 582)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Requisições"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Button11)
        Me.Panel7.Controls.Add(Me.cmb_produto_comprado)
        Me.Panel7.Controls.Add(Me.Button4)
        Me.Panel7.Controls.Add(Me.Label28)
        Me.Panel7.Location = New System.Drawing.Point(12, 14)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1318, 52)
        Me.Panel7.TabIndex = 54
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.SteelBlue
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.White
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.Location = New System.Drawing.Point(1030, 8)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(136, 34)
        Me.Button11.TabIndex = 55
        Me.Button11.Text = "Lançar Requisição"
        Me.Button11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button11.UseVisualStyleBackColor = False
        '
        'cmb_produto_comprado
        '
        Me.cmb_produto_comprado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_produto_comprado.FormattingEnabled = True
        Me.cmb_produto_comprado.Items.AddRange(New Object() {"", "Não", "Sim"})
        Me.cmb_produto_comprado.Location = New System.Drawing.Point(125, 14)
        Me.cmb_produto_comprado.Name = "cmb_produto_comprado"
        Me.cmb_produto_comprado.Size = New System.Drawing.Size(121, 21)
        Me.cmb_produto_comprado.TabIndex = 54
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.SteelBlue
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(1172, 8)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(136, 34)
        Me.Button4.TabIndex = 53
        Me.Button4.Text = "Pesquisar [F4]"
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(30, 18)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(94, 13)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Produto comprado"
        '
        'dbg_requisicao
        '
        Me.dbg_requisicao.BackgroundColor = System.Drawing.Color.White
        Me.dbg_requisicao.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_requisicao.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdInternoReq, Me.CodRequisicao, Me.IdVendaReq, Me.IdAmbienteReq, Me.QuantidadeReq, Me.DescriçãoReq, Me.ProdComprReq, Me.CausadorReq, Me.FornecedorRequisicao, Me.IdIntReq})
        Me.dbg_requisicao.Location = New System.Drawing.Point(12, 72)
        Me.dbg_requisicao.Name = "dbg_requisicao"
        Me.dbg_requisicao.RowHeadersVisible = False
        Me.dbg_requisicao.Size = New System.Drawing.Size(1318, 452)
        Me.dbg_requisicao.TabIndex = 0
        '
        'IdInternoReq
        '
        Me.IdInternoReq.HeaderText = "Id.Interno"
        Me.IdInternoReq.Name = "IdInternoReq"
        Me.IdInternoReq.Visible = False
        Me.IdInternoReq.Width = 50
        '
        'CodRequisicao
        '
        Me.CodRequisicao.HeaderText = "Id.Requisição"
        Me.CodRequisicao.Name = "CodRequisicao"
        Me.CodRequisicao.Width = 70
        '
        'IdVendaReq
        '
        Me.IdVendaReq.HeaderText = "Id.Venda"
        Me.IdVendaReq.Name = "IdVendaReq"
        Me.IdVendaReq.Width = 70
        '
        'IdAmbienteReq
        '
        Me.IdAmbienteReq.HeaderText = "Id.Amb."
        Me.IdAmbienteReq.Name = "IdAmbienteReq"
        Me.IdAmbienteReq.Width = 60
        '
        'QuantidadeReq
        '
        Me.QuantidadeReq.HeaderText = "Quant"
        Me.QuantidadeReq.Name = "QuantidadeReq"
        Me.QuantidadeReq.Width = 65
        '
        'DescriçãoReq
        '
        Me.DescriçãoReq.HeaderText = "Descrição Produto"
        Me.DescriçãoReq.Name = "DescriçãoReq"
        Me.DescriçãoReq.Width = 445
        '
        'ProdComprReq
        '
        Me.ProdComprReq.HeaderText = "Prod.Comp."
        Me.ProdComprReq.Name = "ProdComprReq"
        Me.ProdComprReq.Width = 60
        '
        'CausadorReq
        '
        Me.CausadorReq.HeaderText = "Causador"
        Me.CausadorReq.Name = "CausadorReq"
        Me.CausadorReq.Width = 232
        '
        'FornecedorRequisicao
        '
        Me.FornecedorRequisicao.HeaderText = "Fornecedor"
        Me.FornecedorRequisicao.Name = "FornecedorRequisicao"
        Me.FornecedorRequisicao.Width = 300
        '
        'IdIntReq
        '
        Me.IdIntReq.HeaderText = "IdIntReq"
        Me.IdIntReq.Name = "IdIntReq"
        Me.IdIntReq.Visible = False
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.Label11)
        Me.TabPage14.Controls.Add(Me.Button12)
        Me.TabPage14.Controls.Add(Me.chk_arquiteto)
        Me.TabPage14.Controls.Add(Me.lbl_valor6)
        Me.TabPage14.Controls.Add(Me.lbl_valor5)
        Me.TabPage14.Controls.Add(Me.lbl_valor4)
        Me.TabPage14.Controls.Add(Me.Label58)
        Me.TabPage14.Controls.Add(Me.Label57)
        Me.TabPage14.Controls.Add(Me.Label56)
        Me.TabPage14.Controls.Add(Me.lbl_valor3)
        Me.TabPage14.Controls.Add(Me.lbl_valor2)
        Me.TabPage14.Controls.Add(Me.lbl_valor1)
        Me.TabPage14.Controls.Add(Me.Label55)
        Me.TabPage14.Controls.Add(Me.Label54)
        Me.TabPage14.Controls.Add(Me.Label53)
        Me.TabPage14.Controls.Add(Me.cmb_cliente_credito)
        Me.TabPage14.Controls.Add(Me.txt_cliente_credito)
        Me.TabPage14.Controls.Add(Me.Label52)
        Me.TabPage14.Controls.Add(Me.dbg_creditos)
        Me.TabPage14.Controls.Add(Me.cmb_status)
        Me.TabPage14.Controls.Add(Me.Label51)
        Me.TabPage14.Controls.Add(Me.bt_baixar)
        Me.TabPage14.Controls.Add(Me.bt_pesquisar)
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(1335, 582)
        Me.TabPage14.TabIndex = 10
        Me.TabPage14.Text = "Controle de Indicações"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(984, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(161, 13)
        Me.Label11.TabIndex = 47
        Me.Label11.Text = "Quem este cliente indicou?"
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.SteelBlue
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.White
        Me.Button12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button12.Location = New System.Drawing.Point(1189, 445)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(135, 58)
        Me.Button12.TabIndex = 46
        Me.Button12.Text = "Lançamento"
        Me.Button12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.Button12, "Pesquisar registro")
        Me.Button12.UseVisualStyleBackColor = False
        '
        'chk_arquiteto
        '
        Me.chk_arquiteto.AutoSize = True
        Me.chk_arquiteto.Location = New System.Drawing.Point(245, 20)
        Me.chk_arquiteto.Name = "chk_arquiteto"
        Me.chk_arquiteto.Size = New System.Drawing.Size(117, 17)
        Me.chk_arquiteto.TabIndex = 44
        Me.chk_arquiteto.Text = "Pesquisar Arquiteto"
        Me.chk_arquiteto.UseVisualStyleBackColor = True
        '
        'lbl_valor6
        '
        Me.lbl_valor6.AutoSize = True
        Me.lbl_valor6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor6.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_valor6.Location = New System.Drawing.Point(456, 491)
        Me.lbl_valor6.Name = "lbl_valor6"
        Me.lbl_valor6.Size = New System.Drawing.Size(36, 16)
        Me.lbl_valor6.TabIndex = 43
        Me.lbl_valor6.Text = "0,00"
        '
        'lbl_valor5
        '
        Me.lbl_valor5.AutoSize = True
        Me.lbl_valor5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor5.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_valor5.Location = New System.Drawing.Point(455, 469)
        Me.lbl_valor5.Name = "lbl_valor5"
        Me.lbl_valor5.Size = New System.Drawing.Size(36, 16)
        Me.lbl_valor5.TabIndex = 42
        Me.lbl_valor5.Text = "0,00"
        '
        'lbl_valor4
        '
        Me.lbl_valor4.AutoSize = True
        Me.lbl_valor4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor4.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_valor4.Location = New System.Drawing.Point(455, 446)
        Me.lbl_valor4.Name = "lbl_valor4"
        Me.lbl_valor4.Size = New System.Drawing.Size(36, 16)
        Me.lbl_valor4.TabIndex = 41
        Me.lbl_valor4.Text = "0,00"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label58.Location = New System.Drawing.Point(346, 491)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(77, 16)
        Me.Label58.TabIndex = 40
        Me.Label58.Text = "Utilizados"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label57.Location = New System.Drawing.Point(347, 468)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(78, 16)
        Me.Label57.TabIndex = 39
        Me.Label57.Text = "Liberados"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label56.Location = New System.Drawing.Point(347, 445)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(92, 16)
        Me.Label56.TabIndex = 38
        Me.Label56.Text = "Bloqueados"
        '
        'lbl_valor3
        '
        Me.lbl_valor3.AutoSize = True
        Me.lbl_valor3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor3.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_valor3.Location = New System.Drawing.Point(253, 491)
        Me.lbl_valor3.Name = "lbl_valor3"
        Me.lbl_valor3.Size = New System.Drawing.Size(36, 16)
        Me.lbl_valor3.TabIndex = 36
        Me.lbl_valor3.Text = "0,00"
        '
        'lbl_valor2
        '
        Me.lbl_valor2.AutoSize = True
        Me.lbl_valor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor2.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_valor2.Location = New System.Drawing.Point(253, 469)
        Me.lbl_valor2.Name = "lbl_valor2"
        Me.lbl_valor2.Size = New System.Drawing.Size(36, 16)
        Me.lbl_valor2.TabIndex = 35
        Me.lbl_valor2.Text = "0,00"
        '
        'lbl_valor1
        '
        Me.lbl_valor1.AutoSize = True
        Me.lbl_valor1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor1.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_valor1.Location = New System.Drawing.Point(253, 445)
        Me.lbl_valor1.Name = "lbl_valor1"
        Me.lbl_valor1.Size = New System.Drawing.Size(36, 16)
        Me.lbl_valor1.TabIndex = 34
        Me.lbl_valor1.Text = "0,00"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label55.Location = New System.Drawing.Point(35, 445)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(120, 16)
        Me.Label55.TabIndex = 33
        Me.Label55.Text = "Total de Crédito"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label54.Location = New System.Drawing.Point(34, 468)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(213, 16)
        Me.Label54.TabIndex = 32
        Me.Label54.Text = "Total de Crédito de Terceiros"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label53.Location = New System.Drawing.Point(34, 490)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(86, 16)
        Me.Label53.TabIndex = 31
        Me.Label53.Text = "Total Geral"
        '
        'cmb_cliente_credito
        '
        Me.cmb_cliente_credito.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_cliente_credito.FormattingEnabled = True
        Me.cmb_cliente_credito.Location = New System.Drawing.Point(549, 18)
        Me.cmb_cliente_credito.Name = "cmb_cliente_credito"
        Me.cmb_cliente_credito.Size = New System.Drawing.Size(428, 21)
        Me.cmb_cliente_credito.TabIndex = 30
        '
        'txt_cliente_credito
        '
        Me.txt_cliente_credito.Enabled = False
        Me.txt_cliente_credito.Location = New System.Drawing.Point(442, 18)
        Me.txt_cliente_credito.Name = "txt_cliente_credito"
        Me.txt_cliente_credito.Size = New System.Drawing.Size(100, 20)
        Me.txt_cliente_credito.TabIndex = 29
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(396, 21)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(39, 13)
        Me.Label52.TabIndex = 28
        Me.Label52.Text = "Cliente"
        '
        'dbg_creditos
        '
        Me.dbg_creditos.BackgroundColor = System.Drawing.Color.White
        Me.dbg_creditos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_creditos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDCredito, Me.IDVendaCredito, Me.DataVendaCredito, Me.IdClienteCredito, Me.NomeClienteCredito, Me.PontosCredito, Me.PontosTerceiroCredito, Me.PontosUtilizados, Me.TotalPontosTerceiro, Me.ValorBrutoCredito, Me.ValorLiquidoCredito, Me.StatusCredito, Me.TI})
        Me.dbg_creditos.Location = New System.Drawing.Point(12, 58)
        Me.dbg_creditos.Name = "dbg_creditos"
        Me.dbg_creditos.RowHeadersVisible = False
        Me.dbg_creditos.Size = New System.Drawing.Size(1312, 372)
        Me.dbg_creditos.TabIndex = 2
        '
        'IDCredito
        '
        Me.IDCredito.HeaderText = "Código"
        Me.IDCredito.Name = "IDCredito"
        Me.IDCredito.Width = 50
        '
        'IDVendaCredito
        '
        Me.IDVendaCredito.HeaderText = "Id Venda"
        Me.IDVendaCredito.Name = "IDVendaCredito"
        '
        'DataVendaCredito
        '
        Me.DataVendaCredito.HeaderText = "Data Venda"
        Me.DataVendaCredito.Name = "DataVendaCredito"
        '
        'IdClienteCredito
        '
        Me.IdClienteCredito.HeaderText = "Cód.Cliente"
        Me.IdClienteCredito.Name = "IdClienteCredito"
        '
        'NomeClienteCredito
        '
        Me.NomeClienteCredito.HeaderText = "Nome Cliente"
        Me.NomeClienteCredito.Name = "NomeClienteCredito"
        Me.NomeClienteCredito.Width = 358
        '
        'PontosCredito
        '
        Me.PontosCredito.HeaderText = "Vlr."
        Me.PontosCredito.Name = "PontosCredito"
        Me.PontosCredito.Width = 75
        '
        'PontosTerceiroCredito
        '
        Me.PontosTerceiroCredito.HeaderText = "Vlr.Terc."
        Me.PontosTerceiroCredito.Name = "PontosTerceiroCredito"
        Me.PontosTerceiroCredito.Width = 75
        '
        'PontosUtilizados
        '
        Me.PontosUtilizados.HeaderText = "Vlr. Util."
        Me.PontosUtilizados.Name = "PontosUtilizados"
        Me.PontosUtilizados.Width = 75
        '
        'TotalPontosTerceiro
        '
        Me.TotalPontosTerceiro.HeaderText = "Vlr.Total"
        Me.TotalPontosTerceiro.Name = "TotalPontosTerceiro"
        Me.TotalPontosTerceiro.Width = 75
        '
        'ValorBrutoCredito
        '
        Me.ValorBrutoCredito.HeaderText = "Valor Bruto"
        Me.ValorBrutoCredito.Name = "ValorBrutoCredito"
        '
        'ValorLiquidoCredito
        '
        Me.ValorLiquidoCredito.HeaderText = "Valor Liquido"
        Me.ValorLiquidoCredito.Name = "ValorLiquidoCredito"
        '
        'StatusCredito
        '
        Me.StatusCredito.HeaderText = "Status"
        Me.StatusCredito.Name = "StatusCredito"
        Me.StatusCredito.Visible = False
        '
        'TI
        '
        Me.TI.HeaderText = "TI"
        Me.TI.Name = "TI"
        Me.TI.Width = 96
        '
        'cmb_status
        '
        Me.cmb_status.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_status.FormattingEnabled = True
        Me.cmb_status.Items.AddRange(New Object() {"", "0 - Bloqueados", "1 - Liberados", "2 - Utilizados"})
        Me.cmb_status.Location = New System.Drawing.Point(77, 18)
        Me.cmb_status.Name = "cmb_status"
        Me.cmb_status.Size = New System.Drawing.Size(161, 21)
        Me.cmb_status.TabIndex = 1
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(35, 21)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(43, 13)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "Status"
        '
        'bt_baixar
        '
        Me.bt_baixar.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_baixar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_baixar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_baixar.ForeColor = System.Drawing.Color.White
        Me.bt_baixar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_baixar.Location = New System.Drawing.Point(906, 445)
        Me.bt_baixar.Name = "bt_baixar"
        Me.bt_baixar.Size = New System.Drawing.Size(135, 58)
        Me.bt_baixar.TabIndex = 37
        Me.bt_baixar.Text = "Baixar"
        Me.bt_baixar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_baixar.UseVisualStyleBackColor = False
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_pesquisar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.White
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(1048, 445)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(135, 58)
        Me.bt_pesquisar.TabIndex = 27
        Me.bt_pesquisar.Text = "Pesquisar "
        Me.bt_pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.bt_pesquisar, "Pesquisar registro")
        Me.bt_pesquisar.UseVisualStyleBackColor = False
        '
        'TabPage17
        '
        Me.TabPage17.Controls.Add(Me.dbg_deposito)
        Me.TabPage17.Controls.Add(Me.Panel2)
        Me.TabPage17.Location = New System.Drawing.Point(4, 22)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Size = New System.Drawing.Size(1335, 582)
        Me.TabPage17.TabIndex = 11
        Me.TabPage17.Text = "Depósito"
        Me.TabPage17.UseVisualStyleBackColor = True
        '
        'dbg_deposito
        '
        Me.dbg_deposito.BackgroundColor = System.Drawing.Color.White
        Me.dbg_deposito.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_deposito.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LojaDep, Me.VendedorDep, Me.ClienteDep, Me.DtRecDep, Me.FornecedorDep, Me.NFDep, Me.PedidoDep, Me.DescDep, Me.PrevEntDep, Me.DepositoDep, Me.VolumeDep, Me.IdInternoDEP})
        Me.dbg_deposito.Location = New System.Drawing.Point(15, 69)
        Me.dbg_deposito.Name = "dbg_deposito"
        Me.dbg_deposito.RowHeadersVisible = False
        Me.dbg_deposito.Size = New System.Drawing.Size(1308, 461)
        Me.dbg_deposito.TabIndex = 1
        '
        'LojaDep
        '
        Me.LojaDep.HeaderText = "Loja"
        Me.LojaDep.Name = "LojaDep"
        Me.LojaDep.Width = 35
        '
        'VendedorDep
        '
        Me.VendedorDep.HeaderText = "Vendedor"
        Me.VendedorDep.Name = "VendedorDep"
        '
        'ClienteDep
        '
        Me.ClienteDep.HeaderText = "Cliente"
        Me.ClienteDep.Name = "ClienteDep"
        Me.ClienteDep.Width = 288
        '
        'DtRecDep
        '
        Me.DtRecDep.HeaderText = "Dt.Rec."
        Me.DtRecDep.Name = "DtRecDep"
        Me.DtRecDep.Width = 75
        '
        'FornecedorDep
        '
        Me.FornecedorDep.HeaderText = "Fornecedor"
        Me.FornecedorDep.Name = "FornecedorDep"
        Me.FornecedorDep.Width = 200
        '
        'NFDep
        '
        Me.NFDep.HeaderText = "N.Fiscal"
        Me.NFDep.Name = "NFDep"
        Me.NFDep.Width = 75
        '
        'PedidoDep
        '
        Me.PedidoDep.HeaderText = "Pedido"
        Me.PedidoDep.Name = "PedidoDep"
        Me.PedidoDep.Width = 75
        '
        'DescDep
        '
        Me.DescDep.HeaderText = "Desc"
        Me.DescDep.Name = "DescDep"
        Me.DescDep.Width = 260
        '
        'PrevEntDep
        '
        Me.PrevEntDep.HeaderText = "Prev.Ent."
        Me.PrevEntDep.Name = "PrevEntDep"
        Me.PrevEntDep.Width = 75
        '
        'DepositoDep
        '
        Me.DepositoDep.HeaderText = "Deposito"
        Me.DepositoDep.Name = "DepositoDep"
        Me.DepositoDep.Width = 65
        '
        'VolumeDep
        '
        Me.VolumeDep.HeaderText = "Volume"
        Me.VolumeDep.Name = "VolumeDep"
        Me.VolumeDep.Width = 50
        '
        'IdInternoDEP
        '
        Me.IdInternoDEP.HeaderText = "IdInt"
        Me.IdInternoDEP.Name = "IdInternoDEP"
        Me.IdInternoDEP.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Button7)
        Me.Panel2.Controls.Add(Me.bt_pesquisar_deposito)
        Me.Panel2.Controls.Add(Me.cmb_deposito)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1342, 56)
        Me.Panel2.TabIndex = 0
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.SteelBlue
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.Location = New System.Drawing.Point(313, 13)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(97, 23)
        Me.Button7.TabIndex = 54
        Me.Button7.Text = "Ajustar depósito"
        Me.Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button7.UseVisualStyleBackColor = False
        '
        'bt_pesquisar_deposito
        '
        Me.bt_pesquisar_deposito.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_pesquisar_deposito.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar_deposito.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar_deposito.ForeColor = System.Drawing.Color.White
        Me.bt_pesquisar_deposito.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar_deposito.Location = New System.Drawing.Point(224, 13)
        Me.bt_pesquisar_deposito.Name = "bt_pesquisar_deposito"
        Me.bt_pesquisar_deposito.Size = New System.Drawing.Size(83, 23)
        Me.bt_pesquisar_deposito.TabIndex = 53
        Me.bt_pesquisar_deposito.Text = "Pesquisar"
        Me.bt_pesquisar_deposito.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_pesquisar_deposito.UseVisualStyleBackColor = False
        '
        'cmb_deposito
        '
        Me.cmb_deposito.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_deposito.FormattingEnabled = True
        Me.cmb_deposito.Location = New System.Drawing.Point(87, 15)
        Me.cmb_deposito.Name = "cmb_deposito"
        Me.cmb_deposito.Size = New System.Drawing.Size(129, 21)
        Me.cmb_deposito.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(31, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Depósito"
        '
        'TabPage18
        '
        Me.TabPage18.Controls.Add(Me.cmb_usuario_pesq)
        Me.TabPage18.Controls.Add(Me.lbl_usuario_pesq)
        Me.TabPage18.Controls.Add(Me.Label59)
        Me.TabPage18.Controls.Add(Me.Button18)
        Me.TabPage18.Controls.Add(Me.dbg_venda_vendedor)
        Me.TabPage18.Location = New System.Drawing.Point(4, 22)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage18.Size = New System.Drawing.Size(1335, 582)
        Me.TabPage18.TabIndex = 12
        Me.TabPage18.Text = "Vendedores(as)"
        Me.TabPage18.UseVisualStyleBackColor = True
        '
        'cmb_usuario_pesq
        '
        Me.cmb_usuario_pesq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_usuario_pesq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_usuario_pesq.FormattingEnabled = True
        Me.cmb_usuario_pesq.Location = New System.Drawing.Point(230, 13)
        Me.cmb_usuario_pesq.Name = "cmb_usuario_pesq"
        Me.cmb_usuario_pesq.Size = New System.Drawing.Size(993, 21)
        Me.cmb_usuario_pesq.TabIndex = 4
        '
        'lbl_usuario_pesq
        '
        Me.lbl_usuario_pesq.AutoSize = True
        Me.lbl_usuario_pesq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_usuario_pesq.Location = New System.Drawing.Point(61, 16)
        Me.lbl_usuario_pesq.Name = "lbl_usuario_pesq"
        Me.lbl_usuario_pesq.Size = New System.Drawing.Size(46, 13)
        Me.lbl_usuario_pesq.TabIndex = 3
        Me.lbl_usuario_pesq.Text = "Código"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(11, 16)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(50, 13)
        Me.Label59.TabIndex = 2
        Me.Label59.Text = "Usuário"
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.SteelBlue
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.ForeColor = System.Drawing.Color.White
        Me.Button18.Location = New System.Drawing.Point(1229, 11)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(100, 25)
        Me.Button18.TabIndex = 1
        Me.Button18.Text = "Pesquisar"
        Me.Button18.UseVisualStyleBackColor = False
        '
        'dbg_venda_vendedor
        '
        Me.dbg_venda_vendedor.BackgroundColor = System.Drawing.Color.White
        Me.dbg_venda_vendedor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_venda_vendedor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_venda_vendedor, Me.data_venda_vendedor, Me.cliente_vendedor, Me.valor_bruto_vendedor, Me.valor_liquido_vendedor, Me.nome_vendedor, Me.Data_Entrega})
        Me.dbg_venda_vendedor.Location = New System.Drawing.Point(7, 44)
        Me.dbg_venda_vendedor.Name = "dbg_venda_vendedor"
        Me.dbg_venda_vendedor.RowHeadersVisible = False
        Me.dbg_venda_vendedor.Size = New System.Drawing.Size(1322, 523)
        Me.dbg_venda_vendedor.TabIndex = 0
        '
        'id_venda_vendedor
        '
        Me.id_venda_vendedor.HeaderText = "ID.Venda"
        Me.id_venda_vendedor.Name = "id_venda_vendedor"
        Me.id_venda_vendedor.Width = 125
        '
        'data_venda_vendedor
        '
        Me.data_venda_vendedor.HeaderText = "Data Venda"
        Me.data_venda_vendedor.Name = "data_venda_vendedor"
        Me.data_venda_vendedor.Width = 125
        '
        'cliente_vendedor
        '
        Me.cliente_vendedor.HeaderText = "Cliente"
        Me.cliente_vendedor.Name = "cliente_vendedor"
        Me.cliente_vendedor.Width = 337
        '
        'valor_bruto_vendedor
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.valor_bruto_vendedor.DefaultCellStyle = DataGridViewCellStyle6
        Me.valor_bruto_vendedor.HeaderText = "Vlr.Bruto"
        Me.valor_bruto_vendedor.Name = "valor_bruto_vendedor"
        Me.valor_bruto_vendedor.Width = 125
        '
        'valor_liquido_vendedor
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.valor_liquido_vendedor.DefaultCellStyle = DataGridViewCellStyle7
        Me.valor_liquido_vendedor.HeaderText = "Vlr.Liquido"
        Me.valor_liquido_vendedor.Name = "valor_liquido_vendedor"
        Me.valor_liquido_vendedor.Width = 125
        '
        'nome_vendedor
        '
        Me.nome_vendedor.HeaderText = "Vendedor"
        Me.nome_vendedor.Name = "nome_vendedor"
        Me.nome_vendedor.Width = 350
        '
        'Data_Entrega
        '
        Me.Data_Entrega.HeaderText = "Dt. Entrega"
        Me.Data_Entrega.Name = "Data_Entrega"
        Me.Data_Entrega.Width = 125
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.TabControl4)
        Me.TabPage6.Controls.Add(Me.Panel3)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(1335, 582)
        Me.TabPage6.TabIndex = 13
        Me.TabPage6.Text = "Conferência Promob"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'lbl_valor_das_conferencias
        '
        Me.lbl_valor_das_conferencias.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_das_conferencias.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_valor_das_conferencias.Location = New System.Drawing.Point(874, 23)
        Me.lbl_valor_das_conferencias.Name = "lbl_valor_das_conferencias"
        Me.lbl_valor_das_conferencias.Size = New System.Drawing.Size(237, 34)
        Me.lbl_valor_das_conferencias.TabIndex = 9
        Me.lbl_valor_das_conferencias.Text = "0,00"
        Me.lbl_valor_das_conferencias.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Yellow
        Me.Label64.Location = New System.Drawing.Point(875, 4)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(237, 23)
        Me.Label64.TabIndex = 10
        Me.Label64.Text = "Valor das Conferências"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControl4
        '
        Me.TabControl4.Controls.Add(Me.TabPage8)
        Me.TabControl4.Location = New System.Drawing.Point(7, 96)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(1303, 461)
        Me.TabControl4.TabIndex = 8
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.dbg_conferencia)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(1295, 435)
        Me.TabPage8.TabIndex = 1
        Me.TabPage8.Text = "Periodo"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'dbg_conferencia
        '
        Me.dbg_conferencia.BackgroundColor = System.Drawing.Color.White
        Me.dbg_conferencia.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_conferencia.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.conferente, Me.data_conferencia, Me.id_venda_conferencia, Me.cliente_conferencia, Me.ambiente_conferencia, Me.valor_deflacionado_conferencia, Me.valor_promob_conferencia, Me.valor_revisado_conferencia, Me.valor_diferenca_conferencia, Me.VlrCustoConferencia})
        Me.dbg_conferencia.Location = New System.Drawing.Point(6, 6)
    End Sub


End Class
