Partial Class frm_cad_astec
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cad_astec))
        Me.bt_reimprimir_os = New System.Windows.Forms.Button()
        Me.txt_nome_inicial = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.dbg_pesq_os = New System.Windows.Forms.DataGridView()
        Me.codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdVendaAstec1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cod_cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.razao_social = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.data_emissao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.usuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dt_execucao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cx_diagolo = New System.Windows.Forms.OpenFileDialog()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.grp_ordens_montagem = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.pnl_tipo_finalizacao = New System.Windows.Forms.Panel()
        Me.opt_fabrica = New System.Windows.Forms.RadioButton()
        Me.opt_acessorio = New System.Windows.Forms.RadioButton()
        Me.opt_marcenaria = New System.Windows.Forms.RadioButton()
        Me.opt_regulagem = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_complemento = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_celular_os = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_data_emissao_venda = New System.Windows.Forms.TextBox()
        Me.txt_endereco_entrega = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dbg_compras_cliente = New System.Windows.Forms.DataGridView()
        Me.id_venda_os = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dt_venda_os = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dbg_produtos_comprados = New System.Windows.Forms.DataGridView()
        Me.data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dbg_itens_nota_entrada = New System.Windows.Forms.DataGridView()
        Me.Id_interno_itens = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.qtde_prod_item = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.produto_item = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nr_nf_item = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb_prioridade = New System.Windows.Forms.ComboBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.cmb_modelo_os = New System.Windows.Forms.ComboBox()
        Me.cmb_montador = New System.Windows.Forms.ComboBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.cmb_assistencia_na_garantia = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txt_id_venda_os = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txt_solicitado_por_os = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cmb_preferencia_hora_os = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cmb_preferencia_dia_os = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cmb_ligar_antes_os = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txt_observacao_os = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.dt_data_agendamento_os = New System.Windows.Forms.DateTimePicker()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.cmb_status_os = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txt_valor_os = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txt_defeito_os = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txt_produto_os = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txt_telefone_2_os = New System.Windows.Forms.TextBox()
        Me.txt_telefone_1_os = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cmb_uf_os = New System.Windows.Forms.ComboBox()
        Me.txt_cidade_os = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txt_bairro_os = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txt_numero_os = New System.Windows.Forms.TextBox()
        Me.txt_endereco_os = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cmb_cliente_os = New System.Windows.Forms.ComboBox()
        Me.txt_cliente_os = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lbl_usuario_os = New System.Windows.Forms.Label()
        Me.txt_usuario_os = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txt_id_os = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.dt_data_emissao_os = New System.Windows.Forms.DateTimePicker()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dt_data_final = New System.Windows.Forms.DateTimePicker()
        Me.dt_data_inicial = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txt_nome_final = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmb_tipo_pesquisa = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.dbg_ordens_efetuadas = New System.Windows.Forms.DataGridView()
        Me.data_ordem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroOrdem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdVendaAstec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProdutoOrdem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DefeitoOrdem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MontadorOrdem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ObservacaoOrdem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusAssistencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.bt_imprimir = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        CType(Me.dbg_pesq_os, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_ordens_montagem.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.pnl_tipo_finalizacao.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dbg_compras_cliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_produtos_comprados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_itens_nota_entrada, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.dbg_ordens_efetuadas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bt_reimprimir_os
        '
        Me.bt_reimprimir_os.BackColor = System.Drawing.Color.SlateGray
        Me.bt_reimprimir_os.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_reimprimir_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_reimprimir_os.ForeColor = System.Drawing.Color.White
        Me.bt_reimprimir_os.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.bt_reimprimir_os.Location = New System.Drawing.Point(876, 15)
        Me.bt_reimprimir_os.Name = "bt_reimprimir_os"
        Me.bt_reimprimir_os.Size = New System.Drawing.Size(128, 52)
        Me.bt_reimprimir_os.TabIndex = 22
        Me.bt_reimprimir_os.Text = "Imprimir"
        Me.bt_reimprimir_os.UseVisualStyleBackColor = False
        '
        'txt_nome_inicial
        '
        Me.txt_nome_inicial.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nome_inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nome_inicial.Location = New System.Drawing.Point(346, 18)
        Me.txt_nome_inicial.Name = "txt_nome_inicial"
        Me.txt_nome_inicial.Size = New System.Drawing.Size(121, 20)
        Me.txt_nome_inicial.TabIndex = 1
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(277, 21)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(65, 13)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "Nome Inicial"
        '
        'dbg_pesq_os
        '
        Me.dbg_pesq_os.BackgroundColor = System.Drawing.Color.White
        Me.dbg_pesq_os.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_pesq_os.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_pesq_os.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.codigo, Me.IdVendaAstec1, Me.cod_cliente, Me.razao_social, Me.data_emissao, Me.usuario, Me.status, Me.dt_execucao})
        Me.dbg_pesq_os.Location = New System.Drawing.Point(6, 80)
        Me.dbg_pesq_os.Name = "dbg_pesq_os"
        Me.dbg_pesq_os.RowHeadersVisible = False
        Me.dbg_pesq_os.Size = New System.Drawing.Size(1135, 516)
        Me.dbg_pesq_os.TabIndex = 2
        '
        'codigo
        '
        Me.codigo.HeaderText = "Código"
        Me.codigo.Name = "codigo"
        Me.codigo.Width = 83
        '
        'IdVendaAstec1
        '
        Me.IdVendaAstec1.HeaderText = "Id.Venda"
        Me.IdVendaAstec1.Name = "IdVendaAstec1"
        Me.IdVendaAstec1.Width = 85
        '
        'cod_cliente
        '
        Me.cod_cliente.HeaderText = "Cód.Cliente"
        Me.cod_cliente.Name = "cod_cliente"
        Me.cod_cliente.Width = 85
        '
        'razao_social
        '
        Me.razao_social.HeaderText = "Razão Social"
        Me.razao_social.Name = "razao_social"
        Me.razao_social.Width = 300
        '
        'data_emissao
        '
        Me.data_emissao.HeaderText = "Data da emissão"
        Me.data_emissao.Name = "data_emissao"
        Me.data_emissao.Width = 85
        '
        'usuario
        '
        Me.usuario.HeaderText = "Cód.Usuário"
        Me.usuario.Name = "usuario"
        Me.usuario.Width = 85
        '
        'status
        '
        Me.status.HeaderText = "Status"
        Me.status.Name = "status"
        Me.status.Width = 85
        '
        'dt_execucao
        '
        Me.dt_execucao.HeaderText = "Dt.Exec."
        Me.dt_execucao.Name = "dt_execucao"
        '
        'cx_diagolo
        '
        Me.cx_diagolo.FileName = "OpenFileDialog1"
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = "Pesq."
        Me.DataGridViewImageColumn1.Image = CType(resources.GetObject("DataGridViewImageColumn1.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        '
        'DataGridViewImageColumn2
        '
        Me.DataGridViewImageColumn2.HeaderText = "Excluir"
        Me.DataGridViewImageColumn2.Image = CType(resources.GetObject("DataGridViewImageColumn2.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        '
        'grp_ordens_montagem
        '
        Me.grp_ordens_montagem.Controls.Add(Me.TabPage1)
        Me.grp_ordens_montagem.Controls.Add(Me.TabPage2)
        Me.grp_ordens_montagem.Controls.Add(Me.TabPage3)
        Me.grp_ordens_montagem.Location = New System.Drawing.Point(161, 7)
        Me.grp_ordens_montagem.Name = "grp_ordens_montagem"
        Me.grp_ordens_montagem.SelectedIndex = 0
        Me.grp_ordens_montagem.Size = New System.Drawing.Size(1131, 631)
        Me.grp_ordens_montagem.TabIndex = 29
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.pnl_tipo_finalizacao)
        Me.TabPage1.Controls.Add(Me.txt_complemento)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.txt_celular_os)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.txt_data_emissao_venda)
        Me.TabPage1.Controls.Add(Me.txt_endereco_entrega)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.cmb_prioridade)
        Me.TabPage1.Controls.Add(Me.Label53)
        Me.TabPage1.Controls.Add(Me.cmb_modelo_os)
        Me.TabPage1.Controls.Add(Me.cmb_montador)
        Me.TabPage1.Controls.Add(Me.Label52)
        Me.TabPage1.Controls.Add(Me.cmb_assistencia_na_garantia)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TabPage1.Controls.Add(Me.txt_id_venda_os)
        Me.TabPage1.Controls.Add(Me.Label37)
        Me.TabPage1.Controls.Add(Me.txt_solicitado_por_os)
        Me.TabPage1.Controls.Add(Me.Label36)
        Me.TabPage1.Controls.Add(Me.cmb_preferencia_hora_os)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TabPage1.Controls.Add(Me.cmb_preferencia_dia_os)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.cmb_ligar_antes_os)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.txt_observacao_os)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.dt_data_agendamento_os)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.cmb_status_os)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.txt_valor_os)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.txt_defeito_os)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.txt_produto_os)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.txt_telefone_2_os)
        Me.TabPage1.Controls.Add(Me.txt_telefone_1_os)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.cmb_uf_os)
        Me.TabPage1.Controls.Add(Me.txt_cidade_os)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.txt_bairro_os)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.txt_numero_os)
        Me.TabPage1.Controls.Add(Me.txt_endereco_os)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.cmb_cliente_os)
        Me.TabPage1.Controls.Add(Me.txt_cliente_os)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.lbl_usuario_os)
        Me.TabPage1.Controls.Add(Me.txt_usuario_os)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.txt_id_os)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.dt_data_emissao_os)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1123, 605)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Cadastro"
        '
        'pnl_tipo_finalizacao
        '
        Me.pnl_tipo_finalizacao.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pnl_tipo_finalizacao.Controls.Add(Me.opt_fabrica)
        Me.pnl_tipo_finalizacao.Controls.Add(Me.opt_acessorio)
        Me.pnl_tipo_finalizacao.Controls.Add(Me.opt_marcenaria)
        Me.pnl_tipo_finalizacao.Controls.Add(Me.opt_regulagem)
        Me.pnl_tipo_finalizacao.Controls.Add(Me.Label10)
        Me.pnl_tipo_finalizacao.Location = New System.Drawing.Point(494, 10)
        Me.pnl_tipo_finalizacao.Name = "pnl_tipo_finalizacao"
        Me.pnl_tipo_finalizacao.Size = New System.Drawing.Size(205, 204)
        Me.pnl_tipo_finalizacao.TabIndex = 31
        '
        'opt_fabrica
        '
        Me.opt_fabrica.AutoSize = True
        Me.opt_fabrica.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_fabrica.ForeColor = System.Drawing.Color.Yellow
        Me.opt_fabrica.Location = New System.Drawing.Point(67, 155)
        Me.opt_fabrica.Name = "opt_fabrica"
        Me.opt_fabrica.Size = New System.Drawing.Size(72, 20)
        Me.opt_fabrica.TabIndex = 4
        Me.opt_fabrica.TabStop = True
        Me.opt_fabrica.Text = "Fábrica"
        Me.opt_fabrica.UseVisualStyleBackColor = True
        '
        'opt_acessorio
        '
        Me.opt_acessorio.AutoSize = True
        Me.opt_acessorio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_acessorio.ForeColor = System.Drawing.Color.Yellow
        Me.opt_acessorio.Location = New System.Drawing.Point(67, 123)
        Me.opt_acessorio.Name = "opt_acessorio"
        Me.opt_acessorio.Size = New System.Drawing.Size(87, 20)
        Me.opt_acessorio.TabIndex = 3
        Me.opt_acessorio.TabStop = True
        Me.opt_acessorio.Text = "Acessório"
        Me.opt_acessorio.UseVisualStyleBackColor = True
        '
        'opt_marcenaria
        '
        Me.opt_marcenaria.AutoSize = True
        Me.opt_marcenaria.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_marcenaria.ForeColor = System.Drawing.Color.Yellow
        Me.opt_marcenaria.Location = New System.Drawing.Point(67, 93)
        Me.opt_marcenaria.Name = "opt_marcenaria"
        Me.opt_marcenaria.Size = New System.Drawing.Size(94, 20)
        Me.opt_marcenaria.TabIndex = 2
        Me.opt_marcenaria.TabStop = True
        Me.opt_marcenaria.Text = "Marcenaria"
        Me.opt_marcenaria.UseVisualStyleBackColor = True
        '
        'opt_regulagem
        '
        Me.opt_regulagem.AutoSize = True
        Me.opt_regulagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_regulagem.ForeColor = System.Drawing.Color.Yellow
        Me.opt_regulagem.Location = New System.Drawing.Point(67, 62)
        Me.opt_regulagem.Name = "opt_regulagem"
        Me.opt_regulagem.Size = New System.Drawing.Size(97, 20)
        Me.opt_regulagem.TabIndex = 1
        Me.opt_regulagem.TabStop = True
        Me.opt_regulagem.Text = "Regulagem"
        Me.opt_regulagem.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Yellow
        Me.Label10.Location = New System.Drawing.Point(34, 29)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(141, 16)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Tipo de finalização"
        '
        'txt_complemento
        '
        Me.txt_complemento.BackColor = System.Drawing.Color.Beige
        Me.txt_complemento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_complemento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_complemento.Location = New System.Drawing.Point(90, 85)
        Me.txt_complemento.Name = "txt_complemento"
        Me.txt_complemento.Size = New System.Drawing.Size(648, 20)
        Me.txt_complemento.TabIndex = 17
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(17, 90)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(71, 13)
        Me.Label11.TabIndex = 156
        Me.Label11.Text = "Complemento"
        '
        'txt_celular_os
        '
        Me.txt_celular_os.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_celular_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_celular_os.Location = New System.Drawing.Point(857, 109)
        Me.txt_celular_os.Name = "txt_celular_os"
        Me.txt_celular_os.Size = New System.Drawing.Size(134, 20)
        Me.txt_celular_os.TabIndex = 22
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(811, 113)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 13)
        Me.Label9.TabIndex = 153
        Me.Label9.Text = "Celular"
        '
        'txt_data_emissao_venda
        '
        Me.txt_data_emissao_venda.Location = New System.Drawing.Point(715, 216)
        Me.txt_data_emissao_venda.Name = "txt_data_emissao_venda"
        Me.txt_data_emissao_venda.Size = New System.Drawing.Size(89, 20)
        Me.txt_data_emissao_venda.TabIndex = 33
        '
        'txt_endereco_entrega
        '
        Me.txt_endereco_entrega.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_endereco_entrega.Location = New System.Drawing.Point(90, 243)
        Me.txt_endereco_entrega.MaxLength = 150
        Me.txt_endereco_entrega.Name = "txt_endereco_entrega"
        Me.txt_endereco_entrega.Size = New System.Drawing.Size(1027, 20)
        Me.txt_endereco_entrega.TabIndex = 35
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 246)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 13)
        Me.Label8.TabIndex = 151
        Me.Label8.Text = "End de entrega"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.dbg_compras_cliente)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.dbg_produtos_comprados)
        Me.Panel1.Controls.Add(Me.dbg_itens_nota_entrada)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(4, 267)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1113, 349)
        Me.Panel1.TabIndex = 150
        '
        'dbg_compras_cliente
        '
        Me.dbg_compras_cliente.BackgroundColor = System.Drawing.Color.White
        Me.dbg_compras_cliente.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dbg_compras_cliente.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_compras_cliente.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_compras_cliente.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_venda_os, Me.dt_venda_os})
        Me.dbg_compras_cliente.Location = New System.Drawing.Point(4, 23)
        Me.dbg_compras_cliente.Name = "dbg_compras_cliente"
        Me.dbg_compras_cliente.RowHeadersVisible = False
        Me.dbg_compras_cliente.Size = New System.Drawing.Size(200, 315)
        Me.dbg_compras_cliente.TabIndex = 127
        '
        'id_venda_os
        '
        Me.id_venda_os.HeaderText = "Id Venda"
        Me.id_venda_os.Name = "id_venda_os"
        '
        'dt_venda_os
        '
        Me.dt_venda_os.HeaderText = "Dt Venda"
        Me.dt_venda_os.Name = "dt_venda_os"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(211, 197)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(175, 13)
        Me.Label2.TabIndex = 148
        Me.Label2.Text = "Itens da nota fiscal importada"
        '
        'dbg_produtos_comprados
        '
        Me.dbg_produtos_comprados.BackgroundColor = System.Drawing.Color.White
        Me.dbg_produtos_comprados.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_produtos_comprados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_produtos_comprados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.data, Me.produto, Me.descricao})
        Me.dbg_produtos_comprados.Location = New System.Drawing.Point(210, 23)
        Me.dbg_produtos_comprados.Name = "dbg_produtos_comprados"
        Me.dbg_produtos_comprados.RowHeadersVisible = False
        Me.dbg_produtos_comprados.Size = New System.Drawing.Size(900, 171)
        Me.dbg_produtos_comprados.TabIndex = 128
        '
        'data
        '
        Me.data.HeaderText = "Data"
        Me.data.Name = "data"
        '
        'produto
        '
        Me.produto.HeaderText = "Produto"
        Me.produto.Name = "produto"
        Me.produto.Width = 230
        '
        'descricao
        '
        Me.descricao.HeaderText = "Descrição"
        Me.descricao.Name = "descricao"
        Me.descricao.Width = 555
        '
        'dbg_itens_nota_entrada
        '
        Me.dbg_itens_nota_entrada.BackgroundColor = System.Drawing.Color.White
        Me.dbg_itens_nota_entrada.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dbg_itens_nota_entrada.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_itens_nota_entrada.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_itens_nota_entrada.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id_interno_itens, Me.qtde_prod_item, Me.produto_item, Me.nr_nf_item})
        Me.dbg_itens_nota_entrada.Location = New System.Drawing.Point(214, 213)
        Me.dbg_itens_nota_entrada.Name = "dbg_itens_nota_entrada"
        Me.dbg_itens_nota_entrada.RowHeadersVisible = False
        Me.dbg_itens_nota_entrada.Size = New System.Drawing.Size(896, 125)
        Me.dbg_itens_nota_entrada.TabIndex = 130
        '
        'Id_interno_itens
        '
        Me.Id_interno_itens.HeaderText = "ID Int."
        Me.Id_interno_itens.Name = "Id_interno_itens"
        '
        'qtde_prod_item
        '
        Me.qtde_prod_item.HeaderText = "Qtde.Item."
        Me.qtde_prod_item.Name = "qtde_prod_item"
        '
        'produto_item
        '
        Me.produto_item.HeaderText = "Produto"
        Me.produto_item.Name = "produto_item"
        '
        'nr_nf_item
        '
        Me.nr_nf_item.HeaderText = "N.NF."
        Me.nr_nf_item.Name = "nr_nf_item"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(2, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 13)
        Me.Label1.TabIndex = 147
        Me.Label1.Text = "Vendas para o cliente"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(208, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(123, 13)
        Me.Label3.TabIndex = 149
        Me.Label3.Text = "Produtos Comprados"
        '
        'cmb_prioridade
        '
        Me.cmb_prioridade.BackColor = System.Drawing.Color.Beige
        Me.cmb_prioridade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_prioridade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_prioridade.FormattingEnabled = True
        Me.cmb_prioridade.Items.AddRange(New Object() {"Urgente", "Normal", "Aguardando"})
        Me.cmb_prioridade.Location = New System.Drawing.Point(455, 187)
        Me.cmb_prioridade.Name = "cmb_prioridade"
        Me.cmb_prioridade.Size = New System.Drawing.Size(96, 21)
        Me.cmb_prioridade.TabIndex = 28
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(397, 191)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(54, 13)
        Me.Label53.TabIndex = 146
        Me.Label53.Text = "Prioridade"
        '
        'cmb_modelo_os
        '
        Me.cmb_modelo_os.BackColor = System.Drawing.Color.Beige
        Me.cmb_modelo_os.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_modelo_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_modelo_os.FormattingEnabled = True
        Me.cmb_modelo_os.Items.AddRange(New Object() {"", "AsTec", "AsFin", "AsEsp", "AsOrc"})
        Me.cmb_modelo_os.Location = New System.Drawing.Point(408, 11)
        Me.cmb_modelo_os.Name = "cmb_modelo_os"
        Me.cmb_modelo_os.Size = New System.Drawing.Size(82, 21)
        Me.cmb_modelo_os.TabIndex = 1
        '
        'cmb_montador
        '
        Me.cmb_montador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_montador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_montador.FormattingEnabled = True
        Me.cmb_montador.Location = New System.Drawing.Point(869, 217)
        Me.cmb_montador.Name = "cmb_montador"
        Me.cmb_montador.Size = New System.Drawing.Size(248, 21)
        Me.cmb_montador.TabIndex = 34
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(806, 220)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(52, 13)
        Me.Label52.TabIndex = 145
        Me.Label52.Text = "Montador"
        '
        'cmb_assistencia_na_garantia
        '
        Me.cmb_assistencia_na_garantia.BackColor = System.Drawing.Color.Beige
        Me.cmb_assistencia_na_garantia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_assistencia_na_garantia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_assistencia_na_garantia.FormattingEnabled = True
        Me.cmb_assistencia_na_garantia.Items.AddRange(New Object() {"", "Sim", "Não", "MTG"})
        Me.cmb_assistencia_na_garantia.Location = New System.Drawing.Point(296, 187)
        Me.cmb_assistencia_na_garantia.Name = "cmb_assistencia_na_garantia"
        Me.cmb_assistencia_na_garantia.Size = New System.Drawing.Size(55, 21)
        Me.cmb_assistencia_na_garantia.TabIndex = 26
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(193, 191)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(99, 13)
        Me.Label38.TabIndex = 144
        Me.Label38.Text = "Assist. na garantia?"
        '
        'txt_id_venda_os
        '
        Me.txt_id_venda_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_venda_os.Location = New System.Drawing.Point(620, 216)
        Me.txt_id_venda_os.MaxLength = 9
        Me.txt_id_venda_os.Name = "txt_id_venda_os"
        Me.txt_id_venda_os.Size = New System.Drawing.Size(89, 20)
        Me.txt_id_venda_os.TabIndex = 32
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(556, 219)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(58, 13)
        Me.Label37.TabIndex = 143
        Me.Label37.Text = "I.D. Venda"
        '
        'txt_solicitado_por_os
        '
        Me.txt_solicitado_por_os.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_solicitado_por_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_solicitado_por_os.Location = New System.Drawing.Point(820, 36)
        Me.txt_solicitado_por_os.Name = "txt_solicitado_por_os"
        Me.txt_solicitado_por_os.Size = New System.Drawing.Size(296, 20)
        Me.txt_solicitado_por_os.TabIndex = 13
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(746, 38)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(71, 13)
        Me.Label36.TabIndex = 12
        Me.Label36.Text = "Solicitado por"
        '
        'cmb_preferencia_hora_os
        '
        Me.cmb_preferencia_hora_os.BackColor = System.Drawing.Color.Beige
        Me.cmb_preferencia_hora_os.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_preferencia_hora_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_preferencia_hora_os.FormattingEnabled = True
        Me.cmb_preferencia_hora_os.Items.AddRange(New Object() {"", "", "Tarde", "Manha", "Tanto", "", "----------------------", "", "06:00", "06:30", "07:00", "07:30", "08:00", "08:30", "09:00", "09:30", "10:00", "10:30", "11:00", "11:30", "12:00", "12:30", "13:00", "13:30", "14:00", "14:30", "15:00", "15:30", "16:00", "16:30", "17:00", "17:30", "18:00", "18:30", "19:00", "19:30", "20:00"})
        Me.cmb_preferencia_hora_os.Location = New System.Drawing.Point(1033, 189)
        Me.cmb_preferencia_hora_os.Name = "cmb_preferencia_hora_os"
        Me.cmb_preferencia_hora_os.Size = New System.Drawing.Size(82, 21)
        Me.cmb_preferencia_hora_os.TabIndex = 30
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(961, 193)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(71, 13)
        Me.Label35.TabIndex = 141
        Me.Label35.Text = "Pref de hora?"
        '
        'cmb_preferencia_dia_os
        '
        Me.cmb_preferencia_dia_os.BackColor = System.Drawing.Color.Beige
        Me.cmb_preferencia_dia_os.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_preferencia_dia_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_preferencia_dia_os.FormattingEnabled = True
        Me.cmb_preferencia_dia_os.Items.AddRange(New Object() {"", "Combinar", "Segunda-feira", "Terça-feira", "Quarta-feira", "Quinta-feira", "Sexta-feria", "Sábado", "Domingo"})
        Me.cmb_preferencia_dia_os.Location = New System.Drawing.Point(838, 189)
        Me.cmb_preferencia_dia_os.Name = "cmb_preferencia_dia_os"
        Me.cmb_preferencia_dia_os.Size = New System.Drawing.Size(121, 21)
        Me.cmb_preferencia_dia_os.TabIndex = 29
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(770, 193)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(64, 13)
        Me.Label34.TabIndex = 140
        Me.Label34.Text = "Pref de dia?"
        '
        'cmb_ligar_antes_os
        '
        Me.cmb_ligar_antes_os.BackColor = System.Drawing.Color.Beige
        Me.cmb_ligar_antes_os.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_ligar_antes_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_ligar_antes_os.FormattingEnabled = True
        Me.cmb_ligar_antes_os.Items.AddRange(New Object() {"", "Sim", "Não"})
        Me.cmb_ligar_antes_os.Location = New System.Drawing.Point(620, 188)
        Me.cmb_ligar_antes_os.Name = "cmb_ligar_antes_os"
        Me.cmb_ligar_antes_os.Size = New System.Drawing.Size(89, 21)
        Me.cmb_ligar_antes_os.TabIndex = 26
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(556, 191)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(62, 13)
        Me.Label33.TabIndex = 138
        Me.Label33.Text = "Liga antes?"
        '
        'txt_observacao_os
        '
        Me.txt_observacao_os.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_observacao_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_observacao_os.Location = New System.Drawing.Point(90, 214)
        Me.txt_observacao_os.Name = "txt_observacao_os"
        Me.txt_observacao_os.Size = New System.Drawing.Size(461, 20)
        Me.txt_observacao_os.TabIndex = 31
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(23, 218)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(65, 13)
        Me.Label32.TabIndex = 135
        Me.Label32.Text = "Observação"
        '
        'dt_data_agendamento_os
        '
        Me.dt_data_agendamento_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_agendamento_os.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_agendamento_os.Location = New System.Drawing.Point(1019, 11)
        Me.dt_data_agendamento_os.Name = "dt_data_agendamento_os"
        Me.dt_data_agendamento_os.Size = New System.Drawing.Size(97, 20)
        Me.dt_data_agendamento_os.TabIndex = 9
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(960, 13)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(54, 13)
        Me.Label31.TabIndex = 8
        Me.Label31.Text = "Dt  agend"
        '
        'cmb_status_os
        '
        Me.cmb_status_os.BackColor = System.Drawing.Color.Beige
        Me.cmb_status_os.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_status_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_status_os.FormattingEnabled = True
        Me.cmb_status_os.Items.AddRange(New Object() {"", "Aberto", "Lib. p/ Atend", "Terminado"})
        Me.cmb_status_os.Location = New System.Drawing.Point(858, 10)
        Me.cmb_status_os.Name = "cmb_status_os"
        Me.cmb_status_os.Size = New System.Drawing.Size(97, 21)
        Me.cmb_status_os.TabIndex = 7
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(817, 14)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(37, 13)
        Me.Label30.TabIndex = 6
        Me.Label30.Text = "Status"
        '
        'txt_valor_os
        '
        Me.txt_valor_os.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_os.Location = New System.Drawing.Point(90, 187)
        Me.txt_valor_os.Name = "txt_valor_os"
        Me.txt_valor_os.Size = New System.Drawing.Size(100, 20)
        Me.txt_valor_os.TabIndex = 25
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(56, 190)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(31, 13)
        Me.Label29.TabIndex = 126
        Me.Label29.Text = "Valor"
        '
        'txt_defeito_os
        '
        Me.txt_defeito_os.BackColor = System.Drawing.Color.Beige
        Me.txt_defeito_os.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_defeito_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_defeito_os.Location = New System.Drawing.Point(90, 161)
        Me.txt_defeito_os.Name = "txt_defeito_os"
        Me.txt_defeito_os.Size = New System.Drawing.Size(764, 20)
        Me.txt_defeito_os.TabIndex = 24
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(47, 164)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(41, 13)
        Me.Label28.TabIndex = 123
        Me.Label28.Text = "Defeito"
        '
        'txt_produto_os
        '
        Me.txt_produto_os.BackColor = System.Drawing.Color.Beige
        Me.txt_produto_os.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_produto_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_produto_os.Location = New System.Drawing.Point(90, 135)
        Me.txt_produto_os.Name = "txt_produto_os"
        Me.txt_produto_os.Size = New System.Drawing.Size(764, 20)
        Me.txt_produto_os.TabIndex = 23
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(32, 138)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(55, 13)
        Me.Label27.TabIndex = 120
        Me.Label27.Text = "Amb/Prod"
        '
        'txt_telefone_2_os
        '
        Me.txt_telefone_2_os.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_telefone_2_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_telefone_2_os.Location = New System.Drawing.Point(669, 109)
        Me.txt_telefone_2_os.Name = "txt_telefone_2_os"
        Me.txt_telefone_2_os.Size = New System.Drawing.Size(134, 20)
        Me.txt_telefone_2_os.TabIndex = 21
        '
        'txt_telefone_1_os
        '
        Me.txt_telefone_1_os.BackColor = System.Drawing.Color.Beige
        Me.txt_telefone_1_os.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_telefone_1_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_telefone_1_os.Location = New System.Drawing.Point(529, 109)
        Me.txt_telefone_1_os.Name = "txt_telefone_1_os"
        Me.txt_telefone_1_os.Size = New System.Drawing.Size(134, 20)
        Me.txt_telefone_1_os.TabIndex = 20
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(452, 111)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(60, 13)
        Me.Label26.TabIndex = 115
        Me.Label26.Text = "Telefone(s)"
        '
        'cmb_uf_os
        '
        Me.cmb_uf_os.BackColor = System.Drawing.Color.Beige
        Me.cmb_uf_os.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_uf_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_uf_os.FormattingEnabled = True
        Me.cmb_uf_os.Location = New System.Drawing.Point(368, 110)
        Me.cmb_uf_os.Name = "cmb_uf_os"
        Me.cmb_uf_os.Size = New System.Drawing.Size(64, 21)
        Me.cmb_uf_os.TabIndex = 19
        '
        'txt_cidade_os
        '
        Me.txt_cidade_os.BackColor = System.Drawing.Color.Beige
        Me.txt_cidade_os.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cidade_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cidade_os.Location = New System.Drawing.Point(90, 110)
        Me.txt_cidade_os.Name = "txt_cidade_os"
        Me.txt_cidade_os.Size = New System.Drawing.Size(272, 20)
        Me.txt_cidade_os.TabIndex = 18
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(47, 113)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 13)
        Me.Label25.TabIndex = 112
        Me.Label25.Text = "Cidade"
        '
        'txt_bairro_os
        '
        Me.txt_bairro_os.BackColor = System.Drawing.Color.Beige
        Me.txt_bairro_os.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_bairro_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_bairro_os.Location = New System.Drawing.Point(857, 60)
        Me.txt_bairro_os.Name = "txt_bairro_os"
        Me.txt_bairro_os.Size = New System.Drawing.Size(259, 20)
        Me.txt_bairro_os.TabIndex = 16
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(817, 63)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(34, 13)
        Me.Label24.TabIndex = 109
        Me.Label24.Text = "Bairro"
        '
        'txt_numero_os
        '
        Me.txt_numero_os.BackColor = System.Drawing.Color.Beige
        Me.txt_numero_os.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_numero_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_numero_os.Location = New System.Drawing.Point(743, 61)
        Me.txt_numero_os.Name = "txt_numero_os"
        Me.txt_numero_os.Size = New System.Drawing.Size(62, 20)
        Me.txt_numero_os.TabIndex = 15
        '
        'txt_endereco_os
        '
        Me.txt_endereco_os.BackColor = System.Drawing.Color.Beige
        Me.txt_endereco_os.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_endereco_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_endereco_os.Location = New System.Drawing.Point(90, 61)
        Me.txt_endereco_os.Name = "txt_endereco_os"
        Me.txt_endereco_os.Size = New System.Drawing.Size(648, 20)
        Me.txt_endereco_os.TabIndex = 14
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(34, 65)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 13)
        Me.Label23.TabIndex = 104
        Me.Label23.Text = "Endereço"
        '
        'cmb_cliente_os
        '
        Me.cmb_cliente_os.BackColor = System.Drawing.Color.Beige
        Me.cmb_cliente_os.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_cliente_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_cliente_os.FormattingEnabled = True
        Me.cmb_cliente_os.Location = New System.Drawing.Point(196, 35)
        Me.cmb_cliente_os.Name = "cmb_cliente_os"
        Me.cmb_cliente_os.Size = New System.Drawing.Size(542, 21)
        Me.cmb_cliente_os.TabIndex = 11
        '
        'txt_cliente_os
        '
        Me.txt_cliente_os.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cliente_os.Enabled = False
        Me.txt_cliente_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cliente_os.Location = New System.Drawing.Point(90, 35)
        Me.txt_cliente_os.Name = "txt_cliente_os"
        Me.txt_cliente_os.Size = New System.Drawing.Size(100, 20)
        Me.txt_cliente_os.TabIndex = 10
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(48, 38)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(39, 13)
        Me.Label22.TabIndex = 101
        Me.Label22.Text = "Cliente"
        '
        'lbl_usuario_os
        '
        Me.lbl_usuario_os.AutoSize = True
        Me.lbl_usuario_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_usuario_os.Location = New System.Drawing.Point(193, 13)
        Me.lbl_usuario_os.Name = "lbl_usuario_os"
        Me.lbl_usuario_os.Size = New System.Drawing.Size(45, 13)
        Me.lbl_usuario_os.TabIndex = 1
        Me.lbl_usuario_os.Text = "Label22"
        '
        'txt_usuario_os
        '
        Me.txt_usuario_os.BackColor = System.Drawing.Color.Beige
        Me.txt_usuario_os.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_usuario_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_usuario_os.Location = New System.Drawing.Point(90, 11)
        Me.txt_usuario_os.Name = "txt_usuario_os"
        Me.txt_usuario_os.Size = New System.Drawing.Size(97, 20)
        Me.txt_usuario_os.TabIndex = 0
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(45, 15)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(43, 13)
        Me.Label21.TabIndex = 95
        Me.Label21.Text = "Usuário"
        '
        'txt_id_os
        '
        Me.txt_id_os.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_os.Location = New System.Drawing.Point(731, 11)
        Me.txt_id_os.Name = "txt_id_os"
        Me.txt_id_os.Size = New System.Drawing.Size(83, 20)
        Me.txt_id_os.TabIndex = 3
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(664, 14)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(66, 13)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "I.D. O. Serv."
        '
        'dt_data_emissao_os
        '
        Me.dt_data_emissao_os.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_emissao_os.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_emissao_os.Location = New System.Drawing.Point(564, 11)
        Me.dt_data_emissao_os.Name = "dt_data_emissao_os"
        Me.dt_data_emissao_os.Size = New System.Drawing.Size(96, 20)
        Me.dt_data_emissao_os.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(492, 14)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(71, 13)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "Dt solicitação"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.dt_data_final)
        Me.TabPage2.Controls.Add(Me.dt_data_inicial)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.txt_nome_final)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.cmb_tipo_pesquisa)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.bt_reimprimir_os)
        Me.TabPage2.Controls.Add(Me.dbg_pesq_os)
        Me.TabPage2.Controls.Add(Me.txt_nome_inicial)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1123, 605)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Pesquisa de Assistências"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(485, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 13)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "Data Final"
        '
        'dt_data_final
        '
        Me.dt_data_final.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final.Location = New System.Drawing.Point(544, 47)
        Me.dt_data_final.Name = "dt_data_final"
        Me.dt_data_final.Size = New System.Drawing.Size(121, 20)
        Me.dt_data_final.TabIndex = 30
        '
        'dt_data_inicial
        '
        Me.dt_data_inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial.Location = New System.Drawing.Point(346, 47)
        Me.dt_data_inicial.Name = "dt_data_inicial"
        Me.dt_data_inicial.Size = New System.Drawing.Size(121, 20)
        Me.dt_data_inicial.TabIndex = 29
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(285, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 28
        Me.Label6.Text = "Data Inicial"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SlateGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button1.Location = New System.Drawing.Point(742, 15)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(128, 52)
        Me.Button1.TabIndex = 27
        Me.Button1.Text = "Pesquisar"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'txt_nome_final
        '
        Me.txt_nome_final.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nome_final.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nome_final.Location = New System.Drawing.Point(544, 18)
        Me.txt_nome_final.Name = "txt_nome_final"
        Me.txt_nome_final.Size = New System.Drawing.Size(121, 20)
        Me.txt_nome_final.TabIndex = 26
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(480, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "Nome Final"
        '
        'cmb_tipo_pesquisa
        '
        Me.cmb_tipo_pesquisa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_tipo_pesquisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_tipo_pesquisa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_tipo_pesquisa.FormattingEnabled = True
        Me.cmb_tipo_pesquisa.Items.AddRange(New Object() {"Todos", "Aberto", "Terminado"})
        Me.cmb_tipo_pesquisa.Location = New System.Drawing.Point(96, 15)
        Me.cmb_tipo_pesquisa.Name = "cmb_tipo_pesquisa"
        Me.cmb_tipo_pesquisa.Size = New System.Drawing.Size(121, 21)
        Me.cmb_tipo_pesquisa.TabIndex = 24
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Tipo de pesquisa"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.dbg_ordens_efetuadas)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1123, 605)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Histórico do cliente"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'dbg_ordens_efetuadas
        '
        Me.dbg_ordens_efetuadas.BackgroundColor = System.Drawing.Color.White
        Me.dbg_ordens_efetuadas.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_ordens_efetuadas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_ordens_efetuadas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.data_ordem, Me.NumeroOrdem, Me.IdVendaAstec, Me.ProdutoOrdem, Me.DefeitoOrdem, Me.MontadorOrdem, Me.ObservacaoOrdem, Me.StatusAssistencia})
        Me.dbg_ordens_efetuadas.Location = New System.Drawing.Point(3, 13)
        Me.dbg_ordens_efetuadas.Name = "dbg_ordens_efetuadas"
        Me.dbg_ordens_efetuadas.RowHeadersVisible = False
        Me.dbg_ordens_efetuadas.Size = New System.Drawing.Size(1114, 573)
        Me.dbg_ordens_efetuadas.TabIndex = 0
        '
        'data_ordem
        '
        Me.data_ordem.HeaderText = "Data"
        Me.data_ordem.Name = "data_ordem"
        Me.data_ordem.Width = 80
        '
        'NumeroOrdem
        '
        Me.NumeroOrdem.HeaderText = "Id.Ordem"
        Me.NumeroOrdem.Name = "NumeroOrdem"
        Me.NumeroOrdem.Width = 80
        '
        'IdVendaAstec
        '
        Me.IdVendaAstec.HeaderText = "IdVenda"
        Me.IdVendaAstec.Name = "IdVendaAstec"
        '
        'ProdutoOrdem
        '
        Me.ProdutoOrdem.HeaderText = "Produto Ordem"
        Me.ProdutoOrdem.Name = "ProdutoOrdem"
        Me.ProdutoOrdem.Width = 175
        '
        'DefeitoOrdem
        '
        Me.DefeitoOrdem.HeaderText = "Defeito"
        Me.DefeitoOrdem.Name = "DefeitoOrdem"
        Me.DefeitoOrdem.Width = 288
        '
        'MontadorOrdem
        '
        Me.MontadorOrdem.HeaderText = "Montador"
        Me.MontadorOrdem.Name = "MontadorOrdem"
        '
        'ObservacaoOrdem
        '
        Me.ObservacaoOrdem.HeaderText = "Observacao Ordem"
        Me.ObservacaoOrdem.Name = "ObservacaoOrdem"
        Me.ObservacaoOrdem.Width = 213
        '
        'StatusAssistencia
        '
        Me.StatusAssistencia.HeaderText = "Status"
        Me.StatusAssistencia.Name = "StatusAssistencia"
        Me.StatusAssistencia.Width = 70
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.SlateGray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button2.Location = New System.Drawing.Point(12, 199)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(135, 45)
        Me.Button2.TabIndex = 153
        Me.Button2.Text = "Contato efetuado"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.SlateGray
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.White
        Me.Button14.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button14.Location = New System.Drawing.Point(12, 247)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(135, 45)
        Me.Button14.TabIndex = 139
        Me.Button14.Text = "Sair"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'bt_imprimir
        '
        Me.bt_imprimir.BackColor = System.Drawing.Color.SlateGray
        Me.bt_imprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_imprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_imprimir.ForeColor = System.Drawing.Color.White
        Me.bt_imprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_imprimir.Location = New System.Drawing.Point(12, 151)
        Me.bt_imprimir.Name = "bt_imprimir"
        Me.bt_imprimir.Size = New System.Drawing.Size(135, 45)
        Me.bt_imprimir.TabIndex = 137
        Me.bt_imprimir.Text = "Imprimir"
        Me.bt_imprimir.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.SlateGray
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.ForeColor = System.Drawing.Color.White
        Me.Button15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button15.Location = New System.Drawing.Point(12, 103)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(135, 45)
        Me.Button15.TabIndex = 136
        Me.Button15.Text = "Limpar"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.SlateGray
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.White
        Me.Button16.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button16.Location = New System.Drawing.Point(12, 55)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(135, 45)
        Me.Button16.TabIndex = 133
        Me.Button16.Text = "Excluir"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.SlateGray
        Me.Button13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.White
        Me.Button13.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button13.Location = New System.Drawing.Point(12, 7)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(135, 45)
        Me.Button13.TabIndex = 33
        Me.Button13.Text = "Salvar"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'frm_cad_astec
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1298, 652)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.grp_ordens_montagem)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.bt_imprimir)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_cad_astec"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Assistência Técnica"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dbg_pesq_os, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_ordens_montagem.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.pnl_tipo_finalizacao.ResumeLayout(False)
        Me.pnl_tipo_finalizacao.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dbg_compras_cliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_produtos_comprados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_itens_nota_entrada, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.dbg_ordens_efetuadas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
