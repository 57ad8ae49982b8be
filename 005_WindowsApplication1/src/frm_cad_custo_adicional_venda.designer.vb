<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_custo_adicional_venda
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_id_venda = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_valor_venda = New System.Windows.Forms.TextBox()
        Me.txt_custo_anterior = New System.Windows.Forms.TextBox()
        Me.txt_razao_cliente = New System.Windows.Forms.TextBox()
        Me.txt_id_cliente = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dt_data_venda = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_valor_unitario = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_quantidade = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmb_descricao = New System.Windows.Forms.ComboBox()
        Me.txt_id_produto = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chk_adicionar_na_venda = New System.Windows.Forms.CheckBox()
        Me.txt_referente = New System.Windows.Forms.TextBox()
        Me.txt_custo_adicionar = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dbg_custo_adicional = New System.Windows.Forms.DataGridView()
        Me.Quantidade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ID_Prod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descricao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vlr_Unit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vlr_Total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.referente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_interno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txt_id_interno = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.dbg_itens = New System.Windows.Forms.DataGridView()
        Me.IdInterno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescricaoItem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dbg_custo_adicional, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dbg_itens, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(242, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Id. Venda"
        '
        'txt_id_venda
        '
        Me.txt_id_venda.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_venda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_venda.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_venda.Location = New System.Drawing.Point(296, 19)
        Me.txt_id_venda.Name = "txt_id_venda"
        Me.txt_id_venda.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_venda.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(39, 103)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Valor venda"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(68, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Custo"
        '
        'txt_valor_venda
        '
        Me.txt_valor_venda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_venda.Location = New System.Drawing.Point(106, 100)
        Me.txt_valor_venda.Name = "txt_valor_venda"
        Me.txt_valor_venda.Size = New System.Drawing.Size(100, 20)
        Me.txt_valor_venda.TabIndex = 6
        '
        'txt_custo_anterior
        '
        Me.txt_custo_anterior.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_custo_anterior.Enabled = False
        Me.txt_custo_anterior.Location = New System.Drawing.Point(106, 73)
        Me.txt_custo_anterior.Name = "txt_custo_anterior"
        Me.txt_custo_anterior.Size = New System.Drawing.Size(100, 20)
        Me.txt_custo_anterior.TabIndex = 5
        '
        'txt_razao_cliente
        '
        Me.txt_razao_cliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_razao_cliente.Location = New System.Drawing.Point(209, 46)
        Me.txt_razao_cliente.Name = "txt_razao_cliente"
        Me.txt_razao_cliente.Size = New System.Drawing.Size(482, 20)
        Me.txt_razao_cliente.TabIndex = 4
        '
        'txt_id_cliente
        '
        Me.txt_id_cliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_cliente.Location = New System.Drawing.Point(106, 46)
        Me.txt_id_cliente.Name = "txt_id_cliente"
        Me.txt_id_cliente.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_cliente.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(64, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Cliente"
        '
        'dt_data_venda
        '
        Me.dt_data_venda.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_venda.Location = New System.Drawing.Point(106, 19)
        Me.dt_data_venda.Name = "dt_data_venda"
        Me.dt_data_venda.Size = New System.Drawing.Size(94, 20)
        Me.dt_data_venda.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(25, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Data da venda"
        '
        'txt_valor_unitario
        '
        Me.txt_valor_unitario.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_valor_unitario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_unitario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_unitario.Location = New System.Drawing.Point(111, 64)
        Me.txt_valor_unitario.Name = "txt_valor_unitario"
        Me.txt_valor_unitario.Size = New System.Drawing.Size(100, 20)
        Me.txt_valor_unitario.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(37, 68)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 13)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Valor Unitário"
        '
        'txt_quantidade
        '
        Me.txt_quantidade.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_quantidade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_quantidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_quantidade.Location = New System.Drawing.Point(110, 38)
        Me.txt_quantidade.Name = "txt_quantidade"
        Me.txt_quantidade.Size = New System.Drawing.Size(100, 20)
        Me.txt_quantidade.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(44, 42)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Quantidade"
        '
        'cmb_descricao
        '
        Me.cmb_descricao.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_descricao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_descricao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_descricao.FormattingEnabled = True
        Me.cmb_descricao.Location = New System.Drawing.Point(217, 13)
        Me.cmb_descricao.Name = "cmb_descricao"
        Me.cmb_descricao.Size = New System.Drawing.Size(465, 21)
        Me.cmb_descricao.TabIndex = 4
        '
        'txt_id_produto
        '
        Me.txt_id_produto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_produto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_produto.Enabled = False
        Me.txt_id_produto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_produto.Location = New System.Drawing.Point(111, 13)
        Me.txt_id_produto.Name = "txt_id_produto"
        Me.txt_id_produto.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_produto.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(64, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 13)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Produto"
        '
        'chk_adicionar_na_venda
        '
        Me.chk_adicionar_na_venda.AutoSize = True
        Me.chk_adicionar_na_venda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_adicionar_na_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_adicionar_na_venda.ForeColor = System.Drawing.Color.Red
        Me.chk_adicionar_na_venda.Location = New System.Drawing.Point(900, 17)
        Me.chk_adicionar_na_venda.Name = "chk_adicionar_na_venda"
        Me.chk_adicionar_na_venda.Size = New System.Drawing.Size(342, 20)
        Me.chk_adicionar_na_venda.TabIndex = 9
        Me.chk_adicionar_na_venda.Text = "Adicionar esse valor direto no custo da venda"
        Me.chk_adicionar_na_venda.UseVisualStyleBackColor = True
        '
        'txt_referente
        '
        Me.txt_referente.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_referente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_referente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_referente.Location = New System.Drawing.Point(110, 115)
        Me.txt_referente.Name = "txt_referente"
        Me.txt_referente.Size = New System.Drawing.Size(575, 20)
        Me.txt_referente.TabIndex = 8
        '
        'txt_custo_adicionar
        '
        Me.txt_custo_adicionar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_custo_adicionar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_custo_adicionar.Enabled = False
        Me.txt_custo_adicionar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_custo_adicionar.Location = New System.Drawing.Point(110, 90)
        Me.txt_custo_adicionar.Name = "txt_custo_adicionar"
        Me.txt_custo_adicionar.Size = New System.Drawing.Size(100, 20)
        Me.txt_custo_adicionar.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(54, 118)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Referente"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(35, 92)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Adicionar R$."
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.White
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(48, 12)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(135, 45)
        Me.bt_salvar.TabIndex = 10
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_salvar.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(48, 112)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 12
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'bt_limpar
        '
        Me.bt_limpar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_limpar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_limpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.White
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(48, 62)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(135, 45)
        Me.bt_limpar.TabIndex = 11
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_limpar.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(189, 342)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(500, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Para excluir um produto do custo, basta apenas dar dois cliques sobre o nome do p" & _
    "roduto a ser excluido."
        '
        'dbg_custo_adicional
        '
        Me.dbg_custo_adicional.BackgroundColor = System.Drawing.Color.White
        Me.dbg_custo_adicional.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_custo_adicional.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Quantidade, Me.ID_Prod, Me.Descricao, Me.Vlr_Unit, Me.Vlr_Total, Me.referente, Me.id_interno})
        Me.dbg_custo_adicional.Location = New System.Drawing.Point(192, 358)
        Me.dbg_custo_adicional.Name = "dbg_custo_adicional"
        Me.dbg_custo_adicional.RowHeadersVisible = False
        Me.dbg_custo_adicional.Size = New System.Drawing.Size(1104, 282)
        Me.dbg_custo_adicional.TabIndex = 0
        '
        'Quantidade
        '
        Me.Quantidade.HeaderText = "Quantidade"
        Me.Quantidade.Name = "Quantidade"
        '
        'ID_Prod
        '
        Me.ID_Prod.HeaderText = "ID.Prod."
        Me.ID_Prod.Name = "ID_Prod"
        '
        'Descricao
        '
        Me.Descricao.HeaderText = "Descricao"
        Me.Descricao.Name = "Descricao"
        '
        'Vlr_Unit
        '
        Me.Vlr_Unit.HeaderText = "Valor Unitario"
        Me.Vlr_Unit.Name = "Vlr_Unit"
        '
        'Vlr_Total
        '
        Me.Vlr_Total.HeaderText = "Valor Total"
        Me.Vlr_Total.Name = "Vlr_Total"
        '
        'referente
        '
        Me.referente.HeaderText = "Referente"
        Me.referente.Name = "referente"
        '
        'id_interno
        '
        Me.id_interno.HeaderText = "ID.Int."
        Me.id_interno.Name = "id_interno"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txt_id_cliente)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txt_valor_venda)
        Me.Panel1.Controls.Add(Me.dt_data_venda)
        Me.Panel1.Controls.Add(Me.txt_custo_anterior)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txt_razao_cliente)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(193, 45)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(701, 129)
        Me.Panel1.TabIndex = 13
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.txt_valor_unitario)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.txt_quantidade)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.txt_custo_adicionar)
        Me.Panel2.Controls.Add(Me.cmb_descricao)
        Me.Panel2.Controls.Add(Me.txt_referente)
        Me.Panel2.Controls.Add(Me.txt_id_produto)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(193, 178)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(701, 161)
        Me.Panel2.TabIndex = 2
        '
        'txt_id_interno
        '
        Me.txt_id_interno.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_interno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_interno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_interno.Location = New System.Drawing.Point(470, 19)
        Me.txt_id_interno.Name = "txt_id_interno"
        Me.txt_id_interno.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_interno.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(415, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(52, 13)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "Id.Interno"
        '
        'dbg_itens
        '
        Me.dbg_itens.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_itens.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dbg_itens.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_itens.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdInterno, Me.DescricaoItem})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_itens.DefaultCellStyle = DataGridViewCellStyle2
        Me.dbg_itens.Location = New System.Drawing.Point(900, 45)
        Me.dbg_itens.Name = "dbg_itens"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_itens.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dbg_itens.RowHeadersVisible = False
        Me.dbg_itens.Size = New System.Drawing.Size(396, 294)
        Me.dbg_itens.TabIndex = 0
        '
        'IdInterno
        '
        Me.IdInterno.HeaderText = "Id.Interno"
        Me.IdInterno.Name = "IdInterno"
        Me.IdInterno.Width = 65
        '
        'DescricaoItem
        '
        Me.DescricaoItem.HeaderText = "DescriçãoItem"
        Me.DescricaoItem.Name = "DescricaoItem"
        Me.DescricaoItem.Width = 327
        '
        'frm_cad_custo_adicional_venda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1374, 740)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.dbg_itens)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txt_id_interno)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dbg_custo_adicional)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txt_id_venda)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chk_adicionar_na_venda)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_cad_custo_adicional_venda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Cadastro de Custo Adicional de Venda"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dbg_custo_adicional, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.dbg_itens, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_id_venda As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_valor_venda As System.Windows.Forms.TextBox
    Friend WithEvents txt_custo_anterior As System.Windows.Forms.TextBox
    Friend WithEvents txt_razao_cliente As System.Windows.Forms.TextBox
    Friend WithEvents txt_id_cliente As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dt_data_venda As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_referente As System.Windows.Forms.TextBox
    Friend WithEvents txt_custo_adicionar As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents bt_salvar As System.Windows.Forms.Button
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_limpar As System.Windows.Forms.Button
    Friend WithEvents chk_adicionar_na_venda As System.Windows.Forms.CheckBox
    Friend WithEvents txt_valor_unitario As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txt_quantidade As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents cmb_descricao As ComboBox
    Friend WithEvents txt_id_produto As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents dbg_custo_adicional As DataGridView
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents txt_id_interno As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Quantidade As DataGridViewTextBoxColumn
    Friend WithEvents ID_Prod As DataGridViewTextBoxColumn
    Friend WithEvents Descricao As DataGridViewTextBoxColumn
    Friend WithEvents Vlr_Unit As DataGridViewTextBoxColumn
    Friend WithEvents Vlr_Total As DataGridViewTextBoxColumn
    Friend WithEvents referente As DataGridViewTextBoxColumn
    Friend WithEvents id_interno As DataGridViewTextBoxColumn
    Friend WithEvents dbg_itens As DataGridView
    Friend WithEvents IdInterno As DataGridViewTextBoxColumn
    Friend WithEvents DescricaoItem As DataGridViewTextBoxColumn
End Class
