<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_requisicao_compra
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_cod_requisicao = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.dt_data_emissao = New System.Windows.Forms.DateTimePicker
        Me.dt_data_maxima = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_id_usuario = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_id_venda = New System.Windows.Forms.TextBox
        Me.txt_nome_cliente = New System.Windows.Forms.TextBox
        Me.dbg_ambientes = New System.Windows.Forms.DataGridView
        Me.id_interno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ambiente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.descricao = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt_id_produto = New System.Windows.Forms.TextBox
        Me.cmb_nome_produto = New System.Windows.Forms.ComboBox
        Me.txt_quantidade = New System.Windows.Forms.TextBox
        Me.txt_id_ambiente = New System.Windows.Forms.TextBox
        Me.dbg_produto = New System.Windows.Forms.DataGridView
        Me.id_produto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.descricao_produto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.quantidade = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.id_ambiente_compra = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bt_adiciona_item = New System.Windows.Forms.Button
        Me.bt_pesq_venda = New System.Windows.Forms.Button
        Me.bt_pesquisar = New System.Windows.Forms.Button
        Me.bt_limpar = New System.Windows.Forms.Button
        Me.bt_salvar = New System.Windows.Forms.Button
        Me.bt_excluir = New System.Windows.Forms.Button
        Me.bt_sair = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txt_comprado_por = New System.Windows.Forms.TextBox
        Me.txt_data_compra = New System.Windows.Forms.TextBox
        Me.txt_produto_comprado = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txt_nome_usuario = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txt_causador = New System.Windows.Forms.TextBox
        Me.cmb_causador = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txt_id_fornecedor = New System.Windows.Forms.TextBox
        Me.cmb_nome_fornecedor = New System.Windows.Forms.ComboBox
        CType(Me.dbg_ambientes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_produto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(180, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Código"
        '
        'txt_cod_requisicao
        '
        Me.txt_cod_requisicao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cod_requisicao.Enabled = False
        Me.txt_cod_requisicao.Location = New System.Drawing.Point(223, 15)
        Me.txt_cod_requisicao.MaxLength = 6
        Me.txt_cod_requisicao.Name = "txt_cod_requisicao"
        Me.txt_cod_requisicao.Size = New System.Drawing.Size(100, 20)
        Me.txt_cod_requisicao.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(477, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Emissão"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(692, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Comprar até"
        '
        'dt_data_emissao
        '
        Me.dt_data_emissao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_emissao.Location = New System.Drawing.Point(526, 14)
        Me.dt_data_emissao.Name = "dt_data_emissao"
        Me.dt_data_emissao.Size = New System.Drawing.Size(112, 20)
        Me.dt_data_emissao.TabIndex = 4
        '
        'dt_data_maxima
        '
        Me.dt_data_maxima.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_maxima.Location = New System.Drawing.Point(758, 14)
        Me.dt_data_maxima.Name = "dt_data_maxima"
        Me.dt_data_maxima.Size = New System.Drawing.Size(112, 20)
        Me.dt_data_maxima.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(177, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Usuário"
        '
        'txt_id_usuario
        '
        Me.txt_id_usuario.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_usuario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_usuario.Enabled = False
        Me.txt_id_usuario.Location = New System.Drawing.Point(223, 43)
        Me.txt_id_usuario.MaxLength = 10
        Me.txt_id_usuario.Name = "txt_id_usuario"
        Me.txt_id_usuario.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_usuario.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(181, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Venda"
        '
        'txt_id_venda
        '
        Me.txt_id_venda.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_venda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_venda.Location = New System.Drawing.Point(223, 72)
        Me.txt_id_venda.MaxLength = 9
        Me.txt_id_venda.Name = "txt_id_venda"
        Me.txt_id_venda.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_venda.TabIndex = 10
        '
        'txt_nome_cliente
        '
        Me.txt_nome_cliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nome_cliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_nome_cliente.Enabled = False
        Me.txt_nome_cliente.Location = New System.Drawing.Point(330, 72)
        Me.txt_nome_cliente.Name = "txt_nome_cliente"
        Me.txt_nome_cliente.Size = New System.Drawing.Size(510, 20)
        Me.txt_nome_cliente.TabIndex = 11
        '
        'dbg_ambientes
        '
        Me.dbg_ambientes.AllowUserToAddRows = False
        Me.dbg_ambientes.AllowUserToDeleteRows = False
        Me.dbg_ambientes.BackgroundColor = System.Drawing.Color.White
        Me.dbg_ambientes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_ambientes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_interno, Me.ambiente, Me.descricao})
        Me.dbg_ambientes.Location = New System.Drawing.Point(168, 152)
        Me.dbg_ambientes.Name = "dbg_ambientes"
        Me.dbg_ambientes.Size = New System.Drawing.Size(700, 90)
        Me.dbg_ambientes.TabIndex = 17
        '
        'id_interno
        '
        Me.id_interno.Frozen = True
        Me.id_interno.HeaderText = "Id.Interno"
        Me.id_interno.Name = "id_interno"
        Me.id_interno.Width = 60
        '
        'ambiente
        '
        Me.ambiente.Frozen = True
        Me.ambiente.HeaderText = "Ambiente"
        Me.ambiente.Name = "ambiente"
        Me.ambiente.Width = 250
        '
        'descricao
        '
        Me.descricao.Frozen = True
        Me.descricao.HeaderText = "Descrição"
        Me.descricao.Name = "descricao"
        Me.descricao.Width = 350
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(163, 245)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Produto"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(258, 245)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Descrição"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(723, 246)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Quantidade"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(791, 246)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Ambiente"
        '
        'txt_id_produto
        '
        Me.txt_id_produto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_produto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_produto.Enabled = False
        Me.txt_id_produto.Location = New System.Drawing.Point(166, 262)
        Me.txt_id_produto.MaxLength = 6
        Me.txt_id_produto.Name = "txt_id_produto"
        Me.txt_id_produto.Size = New System.Drawing.Size(89, 20)
        Me.txt_id_produto.TabIndex = 18
        '
        'cmb_nome_produto
        '
        Me.cmb_nome_produto.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_nome_produto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_nome_produto.FormattingEnabled = True
        Me.cmb_nome_produto.Location = New System.Drawing.Point(261, 261)
        Me.cmb_nome_produto.Name = "cmb_nome_produto"
        Me.cmb_nome_produto.Size = New System.Drawing.Size(453, 21)
        Me.cmb_nome_produto.TabIndex = 19
        '
        'txt_quantidade
        '
        Me.txt_quantidade.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_quantidade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_quantidade.Location = New System.Drawing.Point(720, 262)
        Me.txt_quantidade.MaxLength = 10
        Me.txt_quantidade.Name = "txt_quantidade"
        Me.txt_quantidade.Size = New System.Drawing.Size(68, 20)
        Me.txt_quantidade.TabIndex = 20
        '
        'txt_id_ambiente
        '
        Me.txt_id_ambiente.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_ambiente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_ambiente.Location = New System.Drawing.Point(794, 262)
        Me.txt_id_ambiente.MaxLength = 5
        Me.txt_id_ambiente.Name = "txt_id_ambiente"
        Me.txt_id_ambiente.Size = New System.Drawing.Size(41, 20)
        Me.txt_id_ambiente.TabIndex = 21
        '
        'dbg_produto
        '
        Me.dbg_produto.BackgroundColor = System.Drawing.Color.White
        Me.dbg_produto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_produto.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_produto, Me.descricao_produto, Me.quantidade, Me.id_ambiente_compra})
        Me.dbg_produto.Location = New System.Drawing.Point(167, 292)
        Me.dbg_produto.Name = "dbg_produto"
        Me.dbg_produto.Size = New System.Drawing.Size(698, 115)
        Me.dbg_produto.TabIndex = 21
        '
        'id_produto
        '
        Me.id_produto.HeaderText = "Cód.Prod."
        Me.id_produto.Name = "id_produto"
        '
        'descricao_produto
        '
        Me.descricao_produto.HeaderText = "Descrição Produto"
        Me.descricao_produto.Name = "descricao_produto"
        Me.descricao_produto.Width = 350
        '
        'quantidade
        '
        Me.quantidade.HeaderText = "Quantidade"
        Me.quantidade.Name = "quantidade"
        '
        'id_ambiente_compra
        '
        Me.id_ambiente_compra.HeaderText = "Id.Ambiente"
        Me.id_ambiente_compra.Name = "id_ambiente_compra"
        '
        'bt_adiciona_item
        '
        Me.bt_adiciona_item.BackColor = System.Drawing.Color.SkyBlue
        Me.bt_adiciona_item.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_adiciona_item.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_adiciona_item.ForeColor = System.Drawing.Color.White
        Me.bt_adiciona_item.Location = New System.Drawing.Point(841, 260)
        Me.bt_adiciona_item.Name = "bt_adiciona_item"
        Me.bt_adiciona_item.Size = New System.Drawing.Size(24, 24)
        Me.bt_adiciona_item.TabIndex = 22
        Me.bt_adiciona_item.Text = "+"
        Me.bt_adiciona_item.UseVisualStyleBackColor = False
        '
        'bt_pesq_venda
        '
        Me.bt_pesq_venda.BackColor = System.Drawing.Color.SkyBlue
        Me.bt_pesq_venda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesq_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesq_venda.ForeColor = System.Drawing.Color.White
        Me.bt_pesq_venda.Location = New System.Drawing.Point(846, 70)
        Me.bt_pesq_venda.Name = "bt_pesq_venda"
        Me.bt_pesq_venda.Size = New System.Drawing.Size(24, 24)
        Me.bt_pesq_venda.TabIndex = 12
        Me.bt_pesq_venda.Text = "..."
        Me.bt_pesq_venda.UseVisualStyleBackColor = False
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_pesquisar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.White
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(12, 115)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(135, 45)
        Me.bt_pesquisar.TabIndex = 25
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_pesquisar.UseVisualStyleBackColor = False
        '
        'bt_limpar
        '
        Me.bt_limpar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_limpar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_limpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.White
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(12, 165)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(135, 45)
        Me.bt_limpar.TabIndex = 26
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_limpar.UseVisualStyleBackColor = False
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.White
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(12, 15)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(135, 45)
        Me.bt_salvar.TabIndex = 23
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_salvar.UseVisualStyleBackColor = False
        '
        'bt_excluir
        '
        Me.bt_excluir.BackColor = System.Drawing.Color.SlateGray
        Me.bt_excluir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_excluir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_excluir.ForeColor = System.Drawing.Color.White
        Me.bt_excluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_excluir.Location = New System.Drawing.Point(12, 65)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(135, 45)
        Me.bt_excluir.TabIndex = 24
        Me.bt_excluir.Text = "Excluir [F3]"
        Me.bt_excluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_excluir.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(12, 216)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 27
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txt_comprado_por)
        Me.Panel1.Controls.Add(Me.txt_data_compra)
        Me.Panel1.Controls.Add(Me.txt_produto_comprado)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Location = New System.Drawing.Point(166, 413)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(699, 47)
        Me.Panel1.TabIndex = 29
        '
        'txt_comprado_por
        '
        Me.txt_comprado_por.Enabled = False
        Me.txt_comprado_por.Location = New System.Drawing.Point(564, 14)
        Me.txt_comprado_por.Name = "txt_comprado_por"
        Me.txt_comprado_por.Size = New System.Drawing.Size(125, 20)
        Me.txt_comprado_por.TabIndex = 5
        '
        'txt_data_compra
        '
        Me.txt_data_compra.Enabled = False
        Me.txt_data_compra.Location = New System.Drawing.Point(346, 14)
        Me.txt_data_compra.Name = "txt_data_compra"
        Me.txt_data_compra.Size = New System.Drawing.Size(100, 20)
        Me.txt_data_compra.TabIndex = 4
        '
        'txt_produto_comprado
        '
        Me.txt_produto_comprado.Enabled = False
        Me.txt_produto_comprado.Location = New System.Drawing.Point(130, 14)
        Me.txt_produto_comprado.Name = "txt_produto_comprado"
        Me.txt_produto_comprado.Size = New System.Drawing.Size(100, 20)
        Me.txt_produto_comprado.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(473, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Comprado por"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(261, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(79, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Data compra"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(14, 14)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Produto comprado"
        '
        'txt_nome_usuario
        '
        Me.txt_nome_usuario.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nome_usuario.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.txt_nome_usuario.FormattingEnabled = True
        Me.txt_nome_usuario.Location = New System.Drawing.Point(330, 43)
        Me.txt_nome_usuario.Name = "txt_nome_usuario"
        Me.txt_nome_usuario.Size = New System.Drawing.Size(540, 21)
        Me.txt_nome_usuario.TabIndex = 30
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(168, 126)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 13)
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "Causador"
        '
        'txt_causador
        '
        Me.txt_causador.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_causador.Location = New System.Drawing.Point(223, 122)
        Me.txt_causador.Name = "txt_causador"
        Me.txt_causador.Size = New System.Drawing.Size(100, 20)
        Me.txt_causador.TabIndex = 15
        '
        'cmb_causador
        '
        Me.cmb_causador.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_causador.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_causador.FormattingEnabled = True
        Me.cmb_causador.Location = New System.Drawing.Point(330, 123)
        Me.cmb_causador.Name = "cmb_causador"
        Me.cmb_causador.Size = New System.Drawing.Size(540, 21)
        Me.cmb_causador.TabIndex = 16
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(161, 101)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(61, 13)
        Me.Label14.TabIndex = 34
        Me.Label14.Text = "Fornecedor"
        '
        'txt_id_fornecedor
        '
        Me.txt_id_fornecedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_fornecedor.Location = New System.Drawing.Point(224, 97)
        Me.txt_id_fornecedor.Name = "txt_id_fornecedor"
        Me.txt_id_fornecedor.Size = New System.Drawing.Size(98, 20)
        Me.txt_id_fornecedor.TabIndex = 13
        '
        'cmb_nome_fornecedor
        '
        Me.cmb_nome_fornecedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_nome_fornecedor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_nome_fornecedor.FormattingEnabled = True
        Me.cmb_nome_fornecedor.Location = New System.Drawing.Point(330, 97)
        Me.cmb_nome_fornecedor.Name = "cmb_nome_fornecedor"
        Me.cmb_nome_fornecedor.Size = New System.Drawing.Size(540, 21)
        Me.cmb_nome_fornecedor.TabIndex = 14
        '
        'frm_cad_requisicao_compra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(877, 471)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.bt_excluir)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.cmb_nome_fornecedor)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.txt_id_fornecedor)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.cmb_causador)
        Me.Controls.Add(Me.txt_causador)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txt_nome_usuario)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.bt_pesq_venda)
        Me.Controls.Add(Me.bt_adiciona_item)
        Me.Controls.Add(Me.dbg_produto)
        Me.Controls.Add(Me.txt_id_ambiente)
        Me.Controls.Add(Me.txt_quantidade)
        Me.Controls.Add(Me.cmb_nome_produto)
        Me.Controls.Add(Me.txt_id_produto)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.dbg_ambientes)
        Me.Controls.Add(Me.txt_nome_cliente)
        Me.Controls.Add(Me.txt_id_venda)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt_id_usuario)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dt_data_maxima)
        Me.Controls.Add(Me.dt_data_emissao)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_cod_requisicao)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_cad_requisicao_compra"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Requisição de Compra"
        CType(Me.dbg_ambientes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_produto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_cod_requisicao As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dt_data_emissao As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_data_maxima As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_id_usuario As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_id_venda As System.Windows.Forms.TextBox
    Friend WithEvents txt_nome_cliente As System.Windows.Forms.TextBox
    Friend WithEvents dbg_ambientes As System.Windows.Forms.DataGridView
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_id_produto As System.Windows.Forms.TextBox
    Friend WithEvents cmb_nome_produto As System.Windows.Forms.ComboBox
    Friend WithEvents txt_quantidade As System.Windows.Forms.TextBox
    Friend WithEvents txt_id_ambiente As System.Windows.Forms.TextBox
    Friend WithEvents dbg_produto As System.Windows.Forms.DataGridView
    Friend WithEvents bt_adiciona_item As System.Windows.Forms.Button
    Friend WithEvents bt_pesquisar As System.Windows.Forms.Button
    Friend WithEvents bt_limpar As System.Windows.Forms.Button
    Friend WithEvents bt_salvar As System.Windows.Forms.Button
    Friend WithEvents bt_excluir As System.Windows.Forms.Button
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_pesq_venda As System.Windows.Forms.Button
    Friend WithEvents id_produto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descricao_produto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents quantidade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id_ambiente_compra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txt_comprado_por As System.Windows.Forms.TextBox
    Friend WithEvents txt_data_compra As System.Windows.Forms.TextBox
    Friend WithEvents txt_produto_comprado As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt_nome_usuario As System.Windows.Forms.ComboBox
    Friend WithEvents id_interno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ambiente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descricao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt_causador As System.Windows.Forms.TextBox
    Friend WithEvents cmb_causador As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txt_id_fornecedor As System.Windows.Forms.TextBox
    Friend WithEvents cmb_nome_fornecedor As System.Windows.Forms.ComboBox
End Class
