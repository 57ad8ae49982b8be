Partial Class frm_pesq_gerenciamento_venda
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle70 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle74 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle80 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle87 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle88 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle89 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle90 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle91 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle92 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle93 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle94 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.bt_pesquisa_assistencia.Location = New System.Drawing.Point(552, 11)
        Me.bt_pesquisa_assistencia.Name = "bt_pesquisa_assistencia"
        Me.bt_pesquisa_assistencia.Size = New System.Drawing.Size(148, 23)
        Me.bt_pesquisa_assistencia.TabIndex = 3
        Me.bt_pesquisa_assistencia.Text = "Pesquisar Assistências"
        Me.bt_pesquisa_assistencia.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(1244, 13)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(29, 23)
        Me.Button10.TabIndex = 2
        Me.Button10.Text = "?"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'dbg_assistencia_pendente
        '
        Me.dbg_assistencia_pendente.BackgroundColor = System.Drawing.Color.White
        Me.dbg_assistencia_pendente.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_assistencia_pendente.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.Column1, Me.DataGridViewTextBoxColumn21, Me.TipoAstec, Me.DataEmissaoAstec, Me.IdUsuario, Me.DefeitoAstec, Me.MontadorASTEC, Me.mercadoriaentregue, Me.UltimoContato, Me.Diascontato, Me.Prioridade, Me.TipoFinalizacao, Me.ObservacaoOS, Me.MercadoriaEntregueAssistencia})
        Me.dbg_assistencia_pendente.Location = New System.Drawing.Point(20, 42)
        Me.dbg_assistencia_pendente.Name = "dbg_assistencia_pendente"
        Me.dbg_assistencia_pendente.RowHeadersVisible = False
        Me.dbg_assistencia_pendente.Size = New System.Drawing.Size(1253, 465)
        Me.dbg_assistencia_pendente.TabIndex = 1
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label32.Location = New System.Drawing.Point(17, 11)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(196, 20)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Assistências em aberto"
        Me.ToolTip1.SetToolTip(Me.Label32, "Assistência em:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "BRANCO: Normal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AZUL: Montagem" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "LARANJA: Finaliza" &
        "ção" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CIANO: Espera" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VIOLETA: Orçamento")
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.Panel10)
        Me.TabPage12.Controls.Add(Me.Panel9)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(1335, 582)
        Me.TabPage12.TabIndex = 8
        Me.TabPage12.Text = "Contratos / Financeiros"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.White
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.dbg_financeiro_pendente)
        Me.Panel10.Controls.Add(Me.Label31)
        Me.Panel10.Location = New System.Drawing.Point(684, 6)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(655, 507)
        Me.Panel10.TabIndex = 2
        '
        'dbg_financeiro_pendente
        '
        Me.dbg_financeiro_pendente.BackgroundColor = System.Drawing.Color.White
        Me.dbg_financeiro_pendente.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_financeiro_pendente.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.IDEmpresaFP, Me.NomeFP})
        Me.dbg_financeiro_pendente.Location = New System.Drawing.Point(14, 26)
        Me.dbg_financeiro_pendente.Name = "dbg_financeiro_pendente"
        Me.dbg_financeiro_pendente.RowHeadersVisible = False
        Me.dbg_financeiro_pendente.Size = New System.Drawing.Size(611, 466)
        Me.dbg_financeiro_pendente.TabIndex = 3
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle57.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle57
        Me.DataGridViewTextBoxColumn15.HeaderText = "Id.Venda"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 55
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle58.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle58
        Me.DataGridViewTextBoxColumn16.HeaderText = "Data"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 55
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle59.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle59
        Me.DataGridViewTextBoxColumn17.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Width = 238
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle60.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle60
        Me.DataGridViewTextBoxColumn18.HeaderText = "Valor"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Width = 60
        '
        'IDEmpresaFP
        '
        DataGridViewCellStyle61.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IDEmpresaFP.DefaultCellStyle = DataGridViewCellStyle61
        Me.IDEmpresaFP.HeaderText = "Emp."
        Me.IDEmpresaFP.Name = "IDEmpresaFP"
        Me.IDEmpresaFP.Width = 45
        '
        'NomeFP
        '
        DataGridViewCellStyle62.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NomeFP.DefaultCellStyle = DataGridViewCellStyle62
        Me.NomeFP.HeaderText = "Nome"
        Me.NomeFP.Name = "NomeFP"
        Me.NomeFP.Width = 145
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label31.Location = New System.Drawing.Point(11, 10)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(124, 13)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "Financeiro Pendente"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.White
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.dbg_contratos_pendentes)
        Me.Panel9.Controls.Add(Me.Label30)
        Me.Panel9.Location = New System.Drawing.Point(23, 6)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(655, 507)
        Me.Panel9.TabIndex = 1
        '
        'dbg_contratos_pendentes
        '
        Me.dbg_contratos_pendentes.BackgroundColor = System.Drawing.Color.White
        Me.dbg_contratos_pendentes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_contratos_pendentes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CPId_Venda, Me.CPData, Me.CPCliente, Me.CPValor, Me.EmpresaCP, Me.VendedorCP})
        Me.dbg_contratos_pendentes.Location = New System.Drawing.Point(11, 26)
        Me.dbg_contratos_pendentes.Name = "dbg_contratos_pendentes"
        Me.dbg_contratos_pendentes.RowHeadersVisible = False
        Me.dbg_contratos_pendentes.Size = New System.Drawing.Size(631, 466)
        Me.dbg_contratos_pendentes.TabIndex = 1
        '
        'CPId_Venda
        '
        DataGridViewCellStyle63.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CPId_Venda.DefaultCellStyle = DataGridViewCellStyle63
        Me.CPId_Venda.HeaderText = "Id.Venda"
        Me.CPId_Venda.Name = "CPId_Venda"
        Me.CPId_Venda.Width = 55
        '
        'CPData
        '
        DataGridViewCellStyle64.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CPData.DefaultCellStyle = DataGridViewCellStyle64
        Me.CPData.HeaderText = "Data"
        Me.CPData.Name = "CPData"
        Me.CPData.Width = 55
        '
        'CPCliente
        '
        DataGridViewCellStyle65.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CPCliente.DefaultCellStyle = DataGridViewCellStyle65
        Me.CPCliente.HeaderText = "Cliente"
        Me.CPCliente.Name = "CPCliente"
        Me.CPCliente.Width = 252
        '
        'CPValor
        '
        DataGridViewCellStyle66.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CPValor.DefaultCellStyle = DataGridViewCellStyle66
        Me.CPValor.HeaderText = "Valor"
        Me.CPValor.Name = "CPValor"
        Me.CPValor.Width = 60
        '
        'EmpresaCP
        '
        DataGridViewCellStyle67.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmpresaCP.DefaultCellStyle = DataGridViewCellStyle67
        Me.EmpresaCP.HeaderText = "Emp."
        Me.EmpresaCP.Name = "EmpresaCP"
        Me.EmpresaCP.Width = 45
        '
        'VendedorCP
        '
        DataGridViewCellStyle68.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VendedorCP.DefaultCellStyle = DataGridViewCellStyle68
        Me.VendedorCP.HeaderText = "Vendedor"
        Me.VendedorCP.Name = "VendedorCP"
        Me.VendedorCP.Width = 145
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label30.Location = New System.Drawing.Point(8, 9)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(125, 13)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Contratos Pendentes"
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.Panel14)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(1335, 582)
        Me.TabPage13.TabIndex = 9
        Me.TabPage13.Text = "Controle de montagem"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.White
        Me.Panel14.Controls.Add(Me.dbg_previsao_montagem)
        Me.Panel14.Controls.Add(Me.Label47)
        Me.Panel14.Location = New System.Drawing.Point(44, 12)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(1237, 491)
        Me.Panel14.TabIndex = 5
        '
        'dbg_previsao_montagem
        '
        Me.dbg_previsao_montagem.BackgroundColor = System.Drawing.Color.White
        Me.dbg_previsao_montagem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_previsao_montagem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.ObservacaoEntrega, Me.DataVendaPM, Me.EmpPM, Me.VendedorPM})
        Me.dbg_previsao_montagem.Location = New System.Drawing.Point(14, 22)
        Me.dbg_previsao_montagem.Name = "dbg_previsao_montagem"
        Me.dbg_previsao_montagem.RowHeadersVisible = False
        Me.dbg_previsao_montagem.Size = New System.Drawing.Size(1209, 455)
        Me.dbg_previsao_montagem.TabIndex = 3
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle69.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle69
        Me.DataGridViewTextBoxColumn25.HeaderText = "Id.Venda"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.Width = 55
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle70.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle70
        Me.DataGridViewTextBoxColumn26.HeaderText = "Data"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Width = 55
        '
        'DataGridViewTextBoxColumn27
        '
        DataGridViewCellStyle71.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle71
        Me.DataGridViewTextBoxColumn27.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Width = 272
        '
        'DataGridViewTextBoxColumn28
        '
        DataGridViewCellStyle72.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle72
        Me.DataGridViewTextBoxColumn28.HeaderText = "Valor"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Width = 60
        '
        'ObservacaoEntrega
        '
        DataGridViewCellStyle73.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ObservacaoEntrega.DefaultCellStyle = DataGridViewCellStyle73
        Me.ObservacaoEntrega.HeaderText = "Observação"
        Me.ObservacaoEntrega.Name = "ObservacaoEntrega"
        Me.ObservacaoEntrega.Width = 400
        '
        'DataVendaPM
        '
        DataGridViewCellStyle74.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataVendaPM.DefaultCellStyle = DataGridViewCellStyle74
        Me.DataVendaPM.HeaderText = "Dt.Venda"
        Me.DataVendaPM.Name = "DataVendaPM"
        '
        'EmpPM
        '
        DataGridViewCellStyle75.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmpPM.DefaultCellStyle = DataGridViewCellStyle75
        Me.EmpPM.HeaderText = "Emp"
        Me.EmpPM.Name = "EmpPM"
        Me.EmpPM.Width = 40
        '
        'VendedorPM
        '
        DataGridViewCellStyle76.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VendedorPM.DefaultCellStyle = DataGridViewCellStyle76
        Me.VendedorPM.HeaderText = "Vendedor"
        Me.VendedorPM.Name = "VendedorPM"
        Me.VendedorPM.Width = 200
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label47.Location = New System.Drawing.Point(11, 5)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(135, 13)
        Me.Label47.TabIndex = 2
        Me.Label47.Text = "Previsão de montagem"
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.Color.Silver
        Me.TabPage9.Controls.Add(Me.Panel13)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(1335, 582)
        Me.TabPage9.TabIndex = 5
        Me.TabPage9.Text = "Anotações"
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.White
        Me.Panel13.Controls.Add(Me.bt_salvar_anotacao)
        Me.Panel13.Controls.Add(Me.Label48)
        Me.Panel13.Controls.Add(Me.txt_descricao_observacao)
        Me.Panel13.Controls.Add(Me.bt_excluir_anotacao)
        Me.Panel13.Controls.Add(Me.txt_id_anotacao)
        Me.Panel13.Controls.Add(Me.dbg_anotacao)
        Me.Panel13.Controls.Add(Me.Label33)
        Me.Panel13.Location = New System.Drawing.Point(38, 11)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(1264, 505)
        Me.Panel13.TabIndex = 3
        '
        'bt_salvar_anotacao
        '
        Me.bt_salvar_anotacao.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_salvar_anotacao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salvar_anotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar_anotacao.ForeColor = System.Drawing.Color.White
        Me.bt_salvar_anotacao.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar_anotacao.Location = New System.Drawing.Point(1007, 454)
        Me.bt_salvar_anotacao.Name = "bt_salvar_anotacao"
        Me.bt_salvar_anotacao.Size = New System.Drawing.Size(119, 33)
        Me.bt_salvar_anotacao.TabIndex = 56
        Me.bt_salvar_anotacao.Text = "Incluir"
        Me.bt_salvar_anotacao.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_salvar_anotacao.UseVisualStyleBackColor = False
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(11, 431)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(61, 13)
        Me.Label48.TabIndex = 55
        Me.Label48.Text = "Anotação"
        '
        'txt_descricao_observacao
        '
        Me.txt_descricao_observacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_descricao_observacao.Location = New System.Drawing.Point(78, 428)
        Me.txt_descricao_observacao.Name = "txt_descricao_observacao"
        Me.txt_descricao_observacao.Size = New System.Drawing.Size(1173, 20)
        Me.txt_descricao_observacao.TabIndex = 54
        '
        'bt_excluir_anotacao
        '
        Me.bt_excluir_anotacao.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_excluir_anotacao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_excluir_anotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_excluir_anotacao.ForeColor = System.Drawing.Color.White
        Me.bt_excluir_anotacao.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_excluir_anotacao.Location = New System.Drawing.Point(1132, 454)
        Me.bt_excluir_anotacao.Name = "bt_excluir_anotacao"
        Me.bt_excluir_anotacao.Size = New System.Drawing.Size(119, 33)
        Me.bt_excluir_anotacao.TabIndex = 53
        Me.bt_excluir_anotacao.Text = "Excluir"
        Me.bt_excluir_anotacao.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_excluir_anotacao.UseVisualStyleBackColor = False
        '
        'txt_id_anotacao
        '
        Me.txt_id_anotacao.Location = New System.Drawing.Point(105, 467)
        Me.txt_id_anotacao.Name = "txt_id_anotacao"
        Me.txt_id_anotacao.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_anotacao.TabIndex = 2
        Me.txt_id_anotacao.Visible = False
        '
        'dbg_anotacao
        '
        Me.dbg_anotacao.BackgroundColor = System.Drawing.Color.White
        Me.dbg_anotacao.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_anotacao.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.Anotacao, Me.IDInternoAnotacao})
        Me.dbg_anotacao.Location = New System.Drawing.Point(11, 26)
        Me.dbg_anotacao.Name = "dbg_anotacao"
        Me.dbg_anotacao.RowHeadersVisible = False
        Me.dbg_anotacao.Size = New System.Drawing.Size(1240, 394)
        Me.dbg_anotacao.TabIndex = 1
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle77.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle77
        Me.DataGridViewTextBoxColumn22.HeaderText = "Id.Venda"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle78.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle78
        Me.DataGridViewTextBoxColumn23.HeaderText = "Data"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle79.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle79
        Me.DataGridViewTextBoxColumn24.HeaderText = "Usuario"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        '
        'Anotacao
        '
        Me.Anotacao.HeaderText = "Anotação"
        Me.Anotacao.Name = "Anotacao"
        Me.Anotacao.Width = 935
        '
        'IDInternoAnotacao
        '
        Me.IDInternoAnotacao.HeaderText = "Id.Interno"
        Me.IDInternoAnotacao.Name = "IDInternoAnotacao"
        Me.IDInternoAnotacao.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label33.Location = New System.Drawing.Point(8, 9)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(67, 13)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "Anotações"
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.Label50)
        Me.TabPage10.Controls.Add(Me.dbg_requisicao_compra)
        Me.TabPage10.Controls.Add(Me.Panel15)
        Me.TabPage10.Controls.Add(Me.Panel16)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(1335, 582)
        Me.TabPage10.TabIndex = 6
        Me.TabPage10.Text = "Compras"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.White
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label50.Location = New System.Drawing.Point(706, 10)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(202, 13)
        Me.Label50.TabIndex = 11
        Me.Label50.Text = "Requisição de compra de produto."
        '
        'dbg_requisicao_compra
        '
        Me.dbg_requisicao_compra.BackgroundColor = System.Drawing.Color.White
        Me.dbg_requisicao_compra.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_requisicao_compra.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34, Me.Selecionar, Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36, Me.DataGridViewTextBoxColumn37})
        Me.dbg_requisicao_compra.Location = New System.Drawing.Point(706, 29)
        Me.dbg_requisicao_compra.Name = "dbg_requisicao_compra"
        Me.dbg_requisicao_compra.RowHeadersVisible = False
        Me.dbg_requisicao_compra.Size = New System.Drawing.Size(611, 440)
        Me.dbg_requisicao_compra.TabIndex = 10
        '
        'DataGridViewTextBoxColumn29
        '
        DataGridViewCellStyle80.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle80
        Me.DataGridViewTextBoxColumn29.HeaderText = "Id.Int."
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.Width = 45
        '
        'DataGridViewTextBoxColumn30
        '
        DataGridViewCellStyle81.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle81
        Me.DataGridViewTextBoxColumn30.HeaderText = "Id.Req."
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.Width = 58
        '
        'DataGridViewTextBoxColumn31
        '
        DataGridViewCellStyle82.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle82
        Me.DataGridViewTextBoxColumn31.HeaderText = "Id.Venda"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.Width = 65
        '
        'DataGridViewTextBoxColumn32
        '
        DataGridViewCellStyle83.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle83
        Me.DataGridViewTextBoxColumn32.HeaderText = "Id.Amb."
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.Width = 50
        '
        'DataGridViewTextBoxColumn33
        '
        DataGridViewCellStyle84.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle84
        Me.DataGridViewTextBoxColumn33.HeaderText = "Quant"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.Width = 45
        '
        'DataGridViewTextBoxColumn34
        '
        DataGridViewCellStyle85.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle85
        Me.DataGridViewTextBoxColumn34.HeaderText = "Descrição Produto"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.Width = 220
        '
        'Selecionar
        '
        Me.Selecionar.HeaderText = "Selecionar"
        Me.Selecionar.Name = "Selecionar"
        Me.Selecionar.Width = 50
        '
        'DataGridViewTextBoxColumn35
        '
        DataGridViewCellStyle86.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn35.DefaultCellStyle = DataGridViewCellStyle86
        Me.DataGridViewTextBoxColumn35.HeaderText = "Prod.Comp."
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.Width = 55
        '
        'DataGridViewTextBoxColumn36
        '
        DataGridViewCellStyle87.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle87
        Me.DataGridViewTextBoxColumn36.HeaderText = "Causador"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.Width = 222
        '
        'DataGridViewTextBoxColumn37
        '
        DataGridViewCellStyle88.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle88
        Me.DataGridViewTextBoxColumn37.HeaderText = "Fornecedor"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.Width = 230
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.White
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Button21)
        Me.Panel15.Controls.Add(Me.Button6)
        Me.Panel15.Controls.Add(Me.Label49)
        Me.Panel15.Controls.Add(Me.dbg_produto_planejado)
        Me.Panel15.Controls.Add(Me.txt_id_autoriza_compra)
        Me.Panel15.Location = New System.Drawing.Point(7, 6)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(687, 507)
        Me.Panel15.TabIndex = 6
        '
        'Button21
        '
        Me.Button21.BackColor = System.Drawing.Color.SteelBlue
        Me.Button21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button21.ForeColor = System.Drawing.Color.White
        Me.Button21.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button21.Location = New System.Drawing.Point(334, 468)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(237, 34)
        Me.Button21.TabIndex = 58
        Me.Button21.Text = "BAIXAR SEM ORDEM DE COMPRA"
        Me.Button21.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button21.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.SteelBlue
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(577, 468)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(105, 34)
        Me.Button6.TabIndex = 57
        Me.Button6.Text = "AUTORIZAR"
        Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label49.Location = New System.Drawing.Point(6, 5)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(168, 13)
        Me.Label49.TabIndex = 3
        Me.Label49.Text = "Convencionais para comprar"
        '
        'dbg_produto_planejado
        '
        Me.dbg_produto_planejado.BackgroundColor = System.Drawing.Color.White
        Me.dbg_produto_planejado.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_produto_planejado.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdVendaConv, Me.DtVendaConv, Me.DescProdutoConv, Me.QuantidadeConv, Me.AutorizadoCompraConv, Me.IdInternoAutCompra, Me.ClienteCompra, Me.Selecionado})
        Me.dbg_produto_planejado.Location = New System.Drawing.Point(11, 23)
        Me.dbg_produto_planejado.Name = "dbg_produto_planejado"
        Me.dbg_produto_planejado.RowHeadersVisible = False
        Me.dbg_produto_planejado.Size = New System.Drawing.Size(671, 439)
        Me.dbg_produto_planejado.TabIndex = 0
        '
        'IdVendaConv
        '
        DataGridViewCellStyle89.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdVendaConv.DefaultCellStyle = DataGridViewCellStyle89
        Me.IdVendaConv.HeaderText = "Id.Venda"
        Me.IdVendaConv.Name = "IdVendaConv"
        Me.IdVendaConv.Width = 57
        '
        'DtVendaConv
        '
        DataGridViewCellStyle90.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtVendaConv.DefaultCellStyle = DataGridViewCellStyle90
        Me.DtVendaConv.HeaderText = "Dt.Venda"
        Me.DtVendaConv.Name = "DtVendaConv"
        Me.DtVendaConv.Width = 57
        '
        'DescProdutoConv
        '
        DataGridViewCellStyle91.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescProdutoConv.DefaultCellStyle = DataGridViewCellStyle91
        Me.DescProdutoConv.HeaderText = "Desc.Produto"
        Me.DescProdutoConv.Name = "DescProdutoConv"
        Me.DescProdutoConv.Width = 217
        '
        'QuantidadeConv
        '
        DataGridViewCellStyle92.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuantidadeConv.DefaultCellStyle = DataGridViewCellStyle92
        Me.QuantidadeConv.HeaderText = "Qtde"
        Me.QuantidadeConv.Name = "QuantidadeConv"
        Me.QuantidadeConv.Width = 40
        '
        'AutorizadoCompraConv
        '
        DataGridViewCellStyle93.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutorizadoCompraConv.DefaultCellStyle = DataGridViewCellStyle93
        Me.AutorizadoCompraConv.HeaderText = "AC"
        Me.AutorizadoCompraConv.Name = "AutorizadoCompraConv"
        Me.AutorizadoCompraConv.Width = 30
        '
        'IdInternoAutCompra
        '
        DataGridViewCellStyle94.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdInternoAutCompra.DefaultCellStyle = DataGridViewCellStyle94
        Me.IdInternoAutCompra.HeaderText = "IDInt"
        Me.IdInternoAutCompra.Name = "IdInternoAutCompra"
        Me.IdInternoAutCompra.Visible = False
        '
        'ClienteCompra
        '
        Me.ClienteCompra.HeaderText = "Cliente"
        Me.ClienteCompra.Name = "ClienteCompra"
        Me.ClienteCompra.Width = 210
        '
        'Selecionado
        '
        Me.Selecionado.HeaderText = "Selecionar"
        Me.Selecionado.Name = "Selecionado"
        Me.Selecionado.Width = 50
        '
        'txt_id_autoriza_compra
        '
        Me.txt_id_autoriza_compra.Location = New System.Drawing.Point(27, 203)
        Me.txt_id_autoriza_compra.Name = "txt_id_autoriza_compra"
        Me.txt_id_autoriza_compra.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_autoriza_compra.TabIndex = 5
        Me.txt_id_autoriza_compra.Visible = False
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.White
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Button20)
        Me.Panel16.Controls.Add(Me.Button19)
        Me.Panel16.Location = New System.Drawing.Point(700, 7)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(627, 506)
        Me.Panel16.TabIndex = 12
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.SteelBlue
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.ForeColor = System.Drawing.Color.White
        Me.Button20.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button20.Location = New System.Drawing.Point(511, 467)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(105, 34)
        Me.Button20.TabIndex = 58
        Me.Button20.Text = "BAIXAR"
        Me.Button20.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button20.UseVisualStyleBackColor = False
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.SteelBlue
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.ForeColor = System.Drawing.Color.White
        Me.Button19.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button19.Location = New System.Drawing.Point(260, 235)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(105, 34)
        Me.Button19.TabIndex = 58
        Me.Button19.Text = "Autorizar"
        Me.Button19.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button19.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button15)
        Me.TabPage2.Controls.Add(Me.dt_limite)
        Me.TabPage2.Controls.Add(Me.lbl_total_nf_saida)
        Me.TabPage2.Controls.Add(Me.lbl_total_nf_entrada)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.TabControl3)
        Me.TabPage2.Controls.Add(Me.dt_controle_mes)
        Me.TabPage2.Controls.Add(Me.dbg_notas)
        Me.TabPage2.Controls.Add(Me.Button13)
        Me.TabPage2.Controls.Add(Me.txt_meses_anteriores)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.cmb_loja_nf)
        Me.TabPage2.Controls.Add(Me.txt_id_loja_nf)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1335, 582)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Notas Fiscais"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.SteelBlue
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.ForeColor = System.Drawing.Color.White
        Me.Button15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button15.Location = New System.Drawing.Point(766, 18)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(83, 23)
        Me.Button15.TabIndex = 69
        Me.Button15.Text = "Lçto.Avulso"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'dt_limite
        '
        Me.dt_limite.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_limite.Location = New System.Drawing.Point(852, 14)
        Me.dt_limite.Name = "dt_limite"
        Me.dt_limite.Size = New System.Drawing.Size(132, 20)
        Me.dt_limite.TabIndex = 68
        Me.dt_limite.Visible = False
        '
        'lbl_total_nf_saida
        '
        Me.lbl_total_nf_saida.AutoSize = True
        Me.lbl_total_nf_saida.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_total_nf_saida.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_total_nf_saida.Location = New System.Drawing.Point(263, 514)
        Me.lbl_total_nf_saida.Name = "lbl_total_nf_saida"
        Me.lbl_total_nf_saida.Size = New System.Drawing.Size(44, 20)
        Me.lbl_total_nf_saida.TabIndex = 67
        Me.lbl_total_nf_saida.Text = "0,00"
        '
        'lbl_total_nf_entrada
        '
        Me.lbl_total_nf_entrada.AutoSize = True
        Me.lbl_total_nf_entrada.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_total_nf_entrada.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_total_nf_entrada.Location = New System.Drawing.Point(263, 486)
        Me.lbl_total_nf_entrada.Name = "lbl_total_nf_entrada"
        Me.lbl_total_nf_entrada.Size = New System.Drawing.Size(44, 20)
        Me.lbl_total_nf_entrada.TabIndex = 66
        Me.lbl_total_nf_entrada.Text = "0,00"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label9.Location = New System.Drawing.Point(24, 514)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(187, 20)
        Me.Label9.TabIndex = 65
        Me.Label9.Text = "Total de NF de SAIDA"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label8.Location = New System.Drawing.Point(24, 486)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(216, 20)
        Me.Label8.TabIndex = 64
        Me.Label8.Text = "Total de NF de ENTRADA"
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage15)
        Me.TabControl3.Controls.Add(Me.TabPage16)
        Me.TabControl3.Location = New System.Drawing.Point(676, 47)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(653, 424)
        Me.TabControl3.TabIndex = 63
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.dbg_nf_entrada)
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage15.Size = New System.Drawing.Size(645, 398)
        Me.TabPage15.TabIndex = 0
        Me.TabPage15.Text = "NF Entrada"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'dbg_nf_entrada
        '
        Me.dbg_nf_entrada.BackgroundColor = System.Drawing.Color.White
        Me.dbg_nf_entrada.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_nf_entrada.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DATANFENTRADA, Me.FORNECEDORNFENTRADA, Me.NRNOTAENTRADA, Me.VALORNOTAENTRADA})
        Me.dbg_nf_entrada.Location = New System.Drawing.Point(8, 6)
        Me.dbg_nf_entrada.Name = "dbg_nf_entrada"
        Me.dbg_nf_entrada.RowHeadersVisible = False
        Me.dbg_nf_entrada.Size = New System.Drawing.Size(631, 386)
        Me.dbg_nf_entrada.TabIndex = 0
        '
        'DATANFENTRADA
        '
        Me.DATANFENTRADA.HeaderText = "Data"
        Me.DATANFENTRADA.Name = "DATANFENTRADA"
        Me.DATANFENTRADA.Width = 75
        '
        'FORNECEDORNFENTRADA
        '
        Me.FORNECEDORNFENTRADA.HeaderText = "Fornecedor"
        Me.FORNECEDORNFENTRADA.Name = "FORNECEDORNFENTRADA"
        Me.FORNECEDORNFENTRADA.Width = 362
        '
        'NRNOTAENTRADA
        '
        Me.NRNOTAENTRADA.HeaderText = "Nr.Nota"
        Me.NRNOTAENTRADA.Name = "NRNOTAENTRADA"
        Me.NRNOTAENTRADA.Width = 75
        '
        'VALORNOTAENTRADA
        '
        Me.VALORNOTAENTRADA.HeaderText = "Vlr.Total"
        Me.VALORNOTAENTRADA.Name = "VALORNOTAENTRADA"
        '
        'TabPage16
        '
        Me.TabPage16.Controls.Add(Me.dbg_nf_saida)
        Me.TabPage16.Location = New System.Drawing.Point(4, 22)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage16.Size = New System.Drawing.Size(645, 398)
        Me.TabPage16.TabIndex = 1
        Me.TabPage16.Text = "NF Saída"
        Me.TabPage16.UseVisualStyleBackColor = True
        '
        'dbg_nf_saida
        '
        Me.dbg_nf_saida.BackgroundColor = System.Drawing.Color.White
        Me.dbg_nf_saida.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_nf_saida.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn38, Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn41})
        Me.dbg_nf_saida.Location = New System.Drawing.Point(7, 6)
        Me.dbg_nf_saida.Name = "dbg_nf_saida"
        Me.dbg_nf_saida.RowHeadersVisible = False
        Me.dbg_nf_saida.Size = New System.Drawing.Size(631, 386)
        Me.dbg_nf_saida.TabIndex = 1
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.HeaderText = "Data"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.Width = 75
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.Width = 362
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.HeaderText = "Nr.Nota"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.Width = 75
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.HeaderText = "Vlr.Total"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        '
        'dt_controle_mes
        '
        Me.dt_controle_mes.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_controle_mes.Location = New System.Drawing.Point(1150, 14)
        Me.dt_controle_mes.Name = "dt_controle_mes"
        Me.dt_controle_mes.Size = New System.Drawing.Size(95, 20)
        Me.dt_controle_mes.TabIndex = 62
        Me.dt_controle_mes.Visible = False
        '
        'dbg_notas
        '
        Me.dbg_notas.BackgroundColor = System.Drawing.Color.White
        Me.dbg_notas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_notas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.loja_nf, Me.Acumulado_Nf, Me.Entrada_NF, Me.Previsao_NF, Me.Saida_NF, Me.Diferenca_NF})
        Me.dbg_notas.Location = New System.Drawing.Point(28, 47)
        Me.dbg_notas.Name = "dbg_notas"
        Me.dbg_notas.RowHeadersVisible = False
        Me.dbg_notas.Size = New System.Drawing.Size(643, 424)
        Me.dbg_notas.TabIndex = 61
        '
        'loja_nf
        '
        Me.loja_nf.HeaderText = "Mes/Ano"
        Me.loja_nf.Name = "loja_nf"
        '
        'Acumulado_Nf
        '
        Me.Acumulado_Nf.HeaderText = "Acumulado"
        Me.Acumulado_Nf.Name = "Acumulado_Nf"
        '
        'Entrada_NF
        '
        Me.Entrada_NF.HeaderText = "Vlr.Entrada"
        Me.Entrada_NF.Name = "Entrada_NF"
        '
        'Previsao_NF
        '
        Me.Previsao_NF.HeaderText = "Vlr. Previsto"
        Me.Previsao_NF.Name = "Previsao_NF"
        '
        'Saida_NF
        '
        Me.Saida_NF.HeaderText = "Vlr.Saida"
        Me.Saida_NF.Name = "Saida_NF"
        '
        'Diferenca_NF
        '
        Me.Diferenca_NF.HeaderText = "Vlr. Diferenca"
        Me.Diferenca_NF.Name = "Diferenca_NF"
        Me.Diferenca_NF.Width = 137
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.SteelBlue
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.White
        Me.Button13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button13.Location = New System.Drawing.Point(680, 18)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(83, 23)
        Me.Button13.TabIndex = 60
        Me.Button13.Text = "Pesquisar"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'txt_meses_anteriores
        '
        Me.txt_meses_anteriores.Location = New System.Drawing.Point(1085, 14)
        Me.txt_meses_anteriores.Name = "txt_meses_anteriores"
        Me.txt_meses_anteriores.Size = New System.Drawing.Size(74, 20)
        Me.txt_meses_anteriores.TabIndex = 59
        Me.txt_meses_anteriores.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(1012, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 13)
        Me.Label6.TabIndex = 58
        Me.Label6.Text = "Meses anteriores"
        Me.Label6.Visible = False
        '
        'cmb_loja_nf
        '
        Me.cmb_loja_nf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_loja_nf.FormattingEnabled = True
        Me.cmb_loja_nf.Location = New System.Drawing.Point(187, 21)
        Me.cmb_loja_nf.Name = "cmb_loja_nf"
        Me.cmb_loja_nf.Size = New System.Drawing.Size(484, 21)
        Me.cmb_loja_nf.TabIndex = 57
        '
        'txt_id_loja_nf
        '
        Me.txt_id_loja_nf.Enabled = False
        Me.txt_id_loja_nf.Location = New System.Drawing.Point(76, 21)
        Me.txt_id_loja_nf.Name = "txt_id_loja_nf"
        Me.txt_id_loja_nf.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_loja_nf.TabIndex = 56
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(25, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 13)
        Me.Label5.TabIndex = 55
        Me.Label5.Text = "Empresa"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.txt_valor_royates)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.dbg_conta_corrente)
        Me.TabPage3.Controls.Add(Me.Panel5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1335, 582)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "C/C Fábrica"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'txt_valor_royates
        '
        Me.txt_valor_royates.Location = New System.Drawing.Point(1215, 497)
        Me.txt_valor_royates.Name = "txt_valor_royates"
        Me.txt_valor_royates.Size = New System.Drawing.Size(100, 20)
        Me.txt_valor_royates.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(1121, 500)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Valor do Royates"
        '
        'dbg_conta_corrente
        '
        Me.dbg_conta_corrente.BackgroundColor = System.Drawing.Color.White
        Me.dbg_conta_corrente.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dbg_conta_corrente.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_conta_corrente.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_conta_corrente.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_interno, Me.dataemissaocc, Me.idlojacc, Me.idpedidocc, Me.clientecc, Me.ambientecc, Me.pedfabricacc, Me.debitocc, Me.descontocc, Me.creditocc, Me.fpcc, Me.saldocc, Me.Royates, Me.RoyatesPago})
        Me.dbg_conta_corrente.Location = New System.Drawing.Point(7, 98)
        Me.dbg_conta_corrente.Name = "dbg_conta_corrente"
        Me.dbg_conta_corrente.RowHeadersVisible = False
        Me.dbg_conta_corrente.Size = New System.Drawing.Size(1333, 380)
        Me.dbg_conta_corrente.TabIndex = 1
        '
        'id_interno
        '
        Me.id_interno.HeaderText = "Código"
        Me.id_interno.Name = "id_interno"
        Me.id_interno.Width = 50
        '
        'dataemissaocc
        '
        Me.dataemissaocc.HeaderText = "Dt.Emissão"
        Me.dataemissaocc.Name = "dataemissaocc"
        Me.dataemissaocc.Width = 70
        '
        'idlojacc
        '
        Me.idlojacc.HeaderText = "Loja"
        Me.idlojacc.Name = "idlojacc"
        Me.idlojacc.Width = 50
        '
        'idpedidocc
        '
        Me.idpedidocc.HeaderText = "Id.Venda"
        Me.idpedidocc.Name = "idpedidocc"
        Me.idpedidocc.Width = 70
        '
        'clientecc
        '
        Me.clientecc.HeaderText = "Cliente"
        Me.clientecc.Name = "clientecc"
        Me.clientecc.Width = 336
        '
        'ambientecc
        '
        Me.ambientecc.HeaderText = "Ambiente"
        Me.ambientecc.Name = "ambientecc"
        Me.ambientecc.Width = 150
        '
        'pedfabricacc
        '
        Me.pedfabricacc.HeaderText = "Cód.Fábrica"
        Me.pedfabricacc.Name = "pedfabricacc"
        Me.pedfabricacc.Width = 70
        '
        'debitocc
        '
        Me.debitocc.HeaderText = "Débito"
        Me.debitocc.Name = "debitocc"
        Me.debitocc.Width = 80
        '
        'descontocc
        '
        Me.descontocc.HeaderText = "Desconto"
        Me.descontocc.Name = "descontocc"
        Me.descontocc.Width = 80
        '
        'creditocc
        '
        Me.creditocc.HeaderText = "Crédito"
        Me.creditocc.Name = "creditocc"
        Me.creditocc.Width = 80
        '
        'fpcc
        '
        Me.fpcc.HeaderText = "F.Pgto"
        Me.fpcc.Name = "fpcc"
        '
        'saldocc
        '
        Me.saldocc.HeaderText = "Saldo"
        Me.saldocc.Name = "saldocc"
        Me.saldocc.Width = 80
        '
        'Royates
        '
        Me.Royates.HeaderText = "Royates"
        Me.Royates.Name = "Royates"
        '
        'RoyatesPago
        '
        Me.RoyatesPago.HeaderText = "Royates"
        Me.RoyatesPago.Name = "RoyatesPago"
        Me.RoyatesPago.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Silver
        Me.Panel5.Controls.Add(Me.Button5)
        Me.Panel5.Controls.Add(Me.cmb_assistencia)
        Me.Panel5.Controls.Add(Me.bt_credito)
        Me.Panel5.Controls.Add(Me.Label25)
        Me.Panel5.Controls.Add(Me.Button2)
        Me.Panel5.Controls.Add(Me.bt_debito)
        Me.Panel5.Controls.Add(Me.txt_total)
        Me.Panel5.Controls.Add(Me.Label24)
        Me.Panel5.Controls.Add(Me.txt_desconto)
        Me.Panel5.Controls.Add(Me.Label23)
        Me.Panel5.Controls.Add(Me.txt_subtotal)
        Me.Panel5.Controls.Add(Me.Label22)
        Me.Panel5.Controls.Add(Me.cmb_forma_pagto)
        Me.Panel5.Controls.Add(Me.txt_forma_pagto)
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Controls.Add(Me.txt_ambiente)
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Controls.Add(Me.txt_cliente)
        Me.Panel5.Controls.Add(Me.Label19)
        Me.Panel5.Controls.Add(Me.txt_id_ped_fabrica)
        Me.Panel5.Controls.Add(Me.Label18)
        Me.Panel5.Controls.Add(Me.txt_id_loja)
        Me.Panel5.Controls.Add(Me.Label17)
        Me.Panel5.Controls.Add(Me.txt_id_ambiente)
        Me.Panel5.Controls.Add(Me.Label16)
        Me.Panel5.Controls.Add(Me.txt_id_venda)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Controls.Add(Me.dt_data_emissao)
        Me.Panel5.Controls.Add(Me.Label14)
        Me.Panel5.Controls.Add(Me.cmb_razao_social)
        Me.Panel5.Controls.Add(Me.txt_id_fornecedor)
        Me.Panel5.Controls.Add(Me.Label13)
        Me.Panel5.Controls.Add(Me.txt_id_lancamento)
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Location = New System.Drawing.Point(7, 6)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1333, 86)
        Me.Panel5.TabIndex = 0
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(1091, 31)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 48)
        Me.Button5.TabIndex = 33
        Me.Button5.Text = "G"
        Me.Button5.UseVisualStyleBackColor = False
        Me.Button5.Visible = False
        '
        'cmb_assistencia
        '
        Me.cmb_assistencia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_assistencia.FormattingEnabled = True
        Me.cmb_assistencia.Items.AddRange(New Object() {" ", "Não", "Sim"})
        Me.cmb_assistencia.Location = New System.Drawing.Point(830, 56)
        Me.cmb_assistencia.Name = "cmb_assistencia"
        Me.cmb_assistencia.Size = New System.Drawing.Size(79, 21)
        Me.cmb_assistencia.TabIndex = 32
        Me.cmb_assistencia.Visible = False
        '
        'bt_credito
        '
        Me.bt_credito.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_credito.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_credito.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
