<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_lista_casamento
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cad_lista_casamento))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.bt_alterar = New System.Windows.Forms.Button()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_excluir = New System.Windows.Forms.Button()
        Me.grp_dados = New System.Windows.Forms.GroupBox()
        Me.txt_total_geral = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_vlr_total = New System.Windows.Forms.TextBox()
        Me.txt_vlr_unit = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_Quantidade = New System.Windows.Forms.TextBox()
        Me.Txt_Um = New System.Windows.Forms.TextBox()
        Me.Cmb_Produto = New System.Windows.Forms.ComboBox()
        Me.txt_codigo_barras = New System.Windows.Forms.TextBox()
        Me.txt_id_produto = New System.Windows.Forms.TextBox()
        Me.dbg_produtos_lista = New System.Windows.Forms.DataGridView()
        Me.id_interno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id_prod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cod_barras = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qtde = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vlr_unit_grp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vlr_ttl_grp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.baixar = New System.Windows.Forms.DataGridViewImageColumn()
        Me.id_interno_grid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dt_data_casamento = New System.Windows.Forms.DateTimePicker()
        Me.cmb_nome_noivo = New System.Windows.Forms.ComboBox()
        Me.dt_data_emissao = New System.Windows.Forms.DateTimePicker()
        Me.txt_id_noivo = New System.Windows.Forms.TextBox()
        Me.txt_nome_noiva = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_id_lista = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.grp_dados.SuspendLayout()
        CType(Me.dbg_produtos_lista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.SteelBlue
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.bt_alterar)
        Me.GroupBox1.Controls.Add(Me.bt_salvar)
        Me.GroupBox1.Controls.Add(Me.bt_sair)
        Me.GroupBox1.Controls.Add(Me.bt_limpar)
        Me.GroupBox1.Controls.Add(Me.bt_pesquisar)
        Me.GroupBox1.Controls.Add(Me.bt_excluir)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 462)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(941, 86)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Controles"
        '
        'Button2
        '
        Me.Button2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Image = My.Resources.Resources.imprimir1
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(672, 19)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(124, 46)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Imprimir [F7]"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = True
        '
        'bt_alterar
        '
        Me.bt_alterar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_alterar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_alterar.Image = CType(resources.GetObject("bt_alterar.Image"), System.Drawing.Image)
        Me.bt_alterar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_alterar.Location = New System.Drawing.Point(152, 19)
        Me.bt_alterar.Name = "bt_alterar"
        Me.bt_alterar.Size = New System.Drawing.Size(124, 46)
        Me.bt_alterar.TabIndex = 2
        Me.bt_alterar.Text = "Alterar [F3]"
        Me.bt_alterar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_alterar.UseVisualStyleBackColor = True
        '
        'bt_salvar
        '
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_salvar.Image = My.Resources.Resources.adicionar
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(22, 19)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(124, 46)
        Me.bt_salvar.TabIndex = 1
        Me.bt_salvar.Text = "Novo [F2]"
        Me.bt_salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_salvar.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.sair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(802, 19)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(124, 46)
        Me.bt_sair.TabIndex = 6
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'bt_limpar
        '
        Me.bt_limpar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_limpar.Image = My.Resources.Resources.limpar
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(542, 19)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(124, 46)
        Me.bt_limpar.TabIndex = 5
        Me.bt_limpar.Text = "Limpar [F6]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_limpar.UseVisualStyleBackColor = True
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_pesquisar.Image = My.Resources.Resources.pesquisar
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(412, 19)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(124, 46)
        Me.bt_pesquisar.TabIndex = 4
        Me.bt_pesquisar.Text = "Pesquisar [F5]"
        Me.bt_pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_pesquisar.UseVisualStyleBackColor = True
        '
        'bt_excluir
        '
        Me.bt_excluir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_excluir.Image = My.Resources.Resources.excluir
        Me.bt_excluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_excluir.Location = New System.Drawing.Point(282, 19)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(124, 46)
        Me.bt_excluir.TabIndex = 3
        Me.bt_excluir.Text = "Excluir [F4]"
        Me.bt_excluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_excluir.UseVisualStyleBackColor = True
        '
        'grp_dados
        '
        Me.grp_dados.Controls.Add(Me.txt_total_geral)
        Me.grp_dados.Controls.Add(Me.Label13)
        Me.grp_dados.Controls.Add(Me.Label12)
        Me.grp_dados.Controls.Add(Me.Label11)
        Me.grp_dados.Controls.Add(Me.txt_vlr_total)
        Me.grp_dados.Controls.Add(Me.txt_vlr_unit)
        Me.grp_dados.Controls.Add(Me.Button1)
        Me.grp_dados.Controls.Add(Me.Label10)
        Me.grp_dados.Controls.Add(Me.Label9)
        Me.grp_dados.Controls.Add(Me.Label8)
        Me.grp_dados.Controls.Add(Me.Label5)
        Me.grp_dados.Controls.Add(Me.Label4)
        Me.grp_dados.Controls.Add(Me.Txt_Quantidade)
        Me.grp_dados.Controls.Add(Me.Txt_Um)
        Me.grp_dados.Controls.Add(Me.Cmb_Produto)
        Me.grp_dados.Controls.Add(Me.txt_codigo_barras)
        Me.grp_dados.Controls.Add(Me.txt_id_produto)
        Me.grp_dados.Controls.Add(Me.dbg_produtos_lista)
        Me.grp_dados.Controls.Add(Me.dt_data_casamento)
        Me.grp_dados.Controls.Add(Me.cmb_nome_noivo)
        Me.grp_dados.Controls.Add(Me.dt_data_emissao)
        Me.grp_dados.Controls.Add(Me.txt_id_noivo)
        Me.grp_dados.Controls.Add(Me.txt_nome_noiva)
        Me.grp_dados.Controls.Add(Me.Label7)
        Me.grp_dados.Controls.Add(Me.Label6)
        Me.grp_dados.Controls.Add(Me.Label3)
        Me.grp_dados.Controls.Add(Me.Label2)
        Me.grp_dados.Enabled = False
        Me.grp_dados.Location = New System.Drawing.Point(15, 38)
        Me.grp_dados.Name = "grp_dados"
        Me.grp_dados.Size = New System.Drawing.Size(941, 418)
        Me.grp_dados.TabIndex = 7
        Me.grp_dados.TabStop = False
        '
        'txt_total_geral
        '
        Me.txt_total_geral.Location = New System.Drawing.Point(63, 384)
        Me.txt_total_geral.Name = "txt_total_geral"
        Me.txt_total_geral.Size = New System.Drawing.Size(165, 20)
        Me.txt_total_geral.TabIndex = 52
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(18, 384)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(31, 13)
        Me.Label13.TabIndex = 51
        Me.Label13.Text = "Total"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(812, 148)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 13)
        Me.Label12.TabIndex = 50
        Me.Label12.Text = "Vlr.total"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(736, 148)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(44, 13)
        Me.Label11.TabIndex = 49
        Me.Label11.Text = "Vlr.Unit."
        '
        'txt_vlr_total
        '
        Me.txt_vlr_total.Location = New System.Drawing.Point(812, 163)
        Me.txt_vlr_total.Name = "txt_vlr_total"
        Me.txt_vlr_total.Size = New System.Drawing.Size(75, 20)
        Me.txt_vlr_total.TabIndex = 19
        '
        'txt_vlr_unit
        '
        Me.txt_vlr_unit.Location = New System.Drawing.Point(739, 163)
        Me.txt_vlr_unit.Name = "txt_vlr_unit"
        Me.txt_vlr_unit.Size = New System.Drawing.Size(67, 20)
        Me.txt_vlr_unit.TabIndex = 18
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(893, 163)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(33, 22)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = "+"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(697, 148)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(33, 13)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "Qtde."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(652, 148)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 13)
        Me.Label9.TabIndex = 44
        Me.Label9.Text = "U.M."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(235, 148)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 13)
        Me.Label8.TabIndex = 43
        Me.Label8.Text = "Nome do produto"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(125, 148)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 13)
        Me.Label5.TabIndex = 42
        Me.Label5.Text = "Cód. Barras"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 148)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "Id Produto"
        '
        'Txt_Quantidade
        '
        Me.Txt_Quantidade.Location = New System.Drawing.Point(688, 163)
        Me.Txt_Quantidade.MaxLength = 10
        Me.Txt_Quantidade.Name = "Txt_Quantidade"
        Me.Txt_Quantidade.Size = New System.Drawing.Size(45, 20)
        Me.Txt_Quantidade.TabIndex = 17
        '
        'Txt_Um
        '
        Me.Txt_Um.Location = New System.Drawing.Point(652, 165)
        Me.Txt_Um.MaxLength = 2
        Me.Txt_Um.Name = "Txt_Um"
        Me.Txt_Um.Size = New System.Drawing.Size(30, 20)
        Me.Txt_Um.TabIndex = 16
        '
        'Cmb_Produto
        '
        Me.Cmb_Produto.FormattingEnabled = True
        Me.Cmb_Produto.Location = New System.Drawing.Point(235, 164)
        Me.Cmb_Produto.Name = "Cmb_Produto"
        Me.Cmb_Produto.Size = New System.Drawing.Size(411, 21)
        Me.Cmb_Produto.TabIndex = 15
        '
        'txt_codigo_barras
        '
        Me.txt_codigo_barras.Location = New System.Drawing.Point(128, 164)
        Me.txt_codigo_barras.MaxLength = 15
        Me.txt_codigo_barras.Name = "txt_codigo_barras"
        Me.txt_codigo_barras.Size = New System.Drawing.Size(100, 20)
        Me.txt_codigo_barras.TabIndex = 14
        '
        'txt_id_produto
        '
        Me.txt_id_produto.Enabled = False
        Me.txt_id_produto.Location = New System.Drawing.Point(21, 164)
        Me.txt_id_produto.MaxLength = 6
        Me.txt_id_produto.Name = "txt_id_produto"
        Me.txt_id_produto.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_produto.TabIndex = 13
        '
        'dbg_produtos_lista
        '
        Me.dbg_produtos_lista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_produtos_lista.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_interno, Me.Id_prod, Me.cod_barras, Me.descricao, Me.UM, Me.Qtde, Me.vlr_unit_grp, Me.Vlr_ttl_grp, Me.baixar, Me.id_interno_grid})
        Me.dbg_produtos_lista.Location = New System.Drawing.Point(21, 190)
        Me.dbg_produtos_lista.Name = "dbg_produtos_lista"
        Me.dbg_produtos_lista.Size = New System.Drawing.Size(905, 177)
        Me.dbg_produtos_lista.TabIndex = 40
        '
        'id_interno
        '
        Me.id_interno.HeaderText = "ID"
        Me.id_interno.Name = "id_interno"
        '
        'Id_prod
        '
        Me.Id_prod.HeaderText = "Id.Prod."
        Me.Id_prod.Name = "Id_prod"
        '
        'cod_barras
        '
        Me.cod_barras.HeaderText = "Cód.Barras"
        Me.cod_barras.Name = "cod_barras"
        '
        'descricao
        '
        Me.descricao.HeaderText = "Descrição"
        Me.descricao.Name = "descricao"
        '
        'UM
        '
        Me.UM.HeaderText = "Um"
        Me.UM.Name = "UM"
        '
        'Qtde
        '
        Me.Qtde.HeaderText = "Quant."
        Me.Qtde.Name = "Qtde"
        '
        'vlr_unit_grp
        '
        Me.vlr_unit_grp.HeaderText = "Vlr.Unit"
        Me.vlr_unit_grp.Name = "vlr_unit_grp"
        '
        'Vlr_ttl_grp
        '
        Me.Vlr_ttl_grp.HeaderText = "Vlr.Total"
        Me.Vlr_ttl_grp.Name = "Vlr_ttl_grp"
        '
        'baixar
        '
        Me.baixar.HeaderText = "Baixar"
        Me.baixar.Image = CType(resources.GetObject("baixar.Image"), System.Drawing.Image)
        Me.baixar.Name = "baixar"
        Me.baixar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.baixar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'id_interno_grid
        '
        Me.id_interno_grid.HeaderText = "Id Interno Grid"
        Me.id_interno_grid.Name = "id_interno_grid"
        '
        'dt_data_casamento
        '
        Me.dt_data_casamento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_casamento.Location = New System.Drawing.Point(110, 98)
        Me.dt_data_casamento.Name = "dt_data_casamento"
        Me.dt_data_casamento.Size = New System.Drawing.Size(86, 20)
        Me.dt_data_casamento.TabIndex = 12
        '
        'cmb_nome_noivo
        '
        Me.cmb_nome_noivo.FormattingEnabled = True
        Me.cmb_nome_noivo.Location = New System.Drawing.Point(202, 45)
        Me.cmb_nome_noivo.Name = "cmb_nome_noivo"
        Me.cmb_nome_noivo.Size = New System.Drawing.Size(724, 21)
        Me.cmb_nome_noivo.TabIndex = 10
        '
        'dt_data_emissao
        '
        Me.dt_data_emissao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_emissao.Location = New System.Drawing.Point(97, 16)
        Me.dt_data_emissao.Name = "dt_data_emissao"
        Me.dt_data_emissao.Size = New System.Drawing.Size(95, 20)
        Me.dt_data_emissao.TabIndex = 26
        '
        'txt_id_noivo
        '
        Me.txt_id_noivo.Enabled = False
        Me.txt_id_noivo.Location = New System.Drawing.Point(110, 46)
        Me.txt_id_noivo.MaxLength = 6
        Me.txt_id_noivo.Name = "txt_id_noivo"
        Me.txt_id_noivo.Size = New System.Drawing.Size(86, 20)
        Me.txt_id_noivo.TabIndex = 9
        '
        'txt_nome_noiva
        '
        Me.txt_nome_noiva.Location = New System.Drawing.Point(202, 75)
        Me.txt_nome_noiva.MaxLength = 50
        Me.txt_nome_noiva.Name = "txt_nome_noiva"
        Me.txt_nome_noiva.Size = New System.Drawing.Size(724, 20)
        Me.txt_nome_noiva.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(19, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 13)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "Data Emissão"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(18, 98)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 13)
        Me.Label6.TabIndex = 33
        Me.Label6.Text = "Data Casamento"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "ID Noiva"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(35, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Noivo"
        '
        'txt_id_lista
        '
        Me.txt_id_lista.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_lista.Location = New System.Drawing.Point(78, 9)
        Me.txt_id_lista.MaxLength = 6
        Me.txt_id_lista.Name = "txt_id_lista"
        Me.txt_id_lista.Size = New System.Drawing.Size(127, 23)
        Me.txt_id_lista.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 16)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "ID Lista"
        '
        'frm_cad_lista_casamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(968, 560)
        Me.Controls.Add(Me.grp_dados)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_id_lista)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(262, 1)
        Me.Name = "frm_cad_lista_casamento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Lista de Casamento"
        Me.GroupBox1.ResumeLayout(False)
        Me.grp_dados.ResumeLayout(False)
        Me.grp_dados.PerformLayout()
        CType(Me.dbg_produtos_lista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents bt_alterar As System.Windows.Forms.Button
    Friend WithEvents bt_salvar As System.Windows.Forms.Button
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_limpar As System.Windows.Forms.Button
    Friend WithEvents bt_pesquisar As System.Windows.Forms.Button
    Friend WithEvents bt_excluir As System.Windows.Forms.Button
    Friend WithEvents grp_dados As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt_Quantidade As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Um As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_Produto As System.Windows.Forms.ComboBox
    Friend WithEvents txt_codigo_barras As System.Windows.Forms.TextBox
    Friend WithEvents txt_id_produto As System.Windows.Forms.TextBox
    Friend WithEvents dbg_produtos_lista As System.Windows.Forms.DataGridView
    Friend WithEvents dt_data_casamento As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmb_nome_noivo As System.Windows.Forms.ComboBox
    Friend WithEvents dt_data_emissao As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_id_lista As System.Windows.Forms.TextBox
    Friend WithEvents txt_id_noivo As System.Windows.Forms.TextBox
    Friend WithEvents txt_nome_noiva As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt_vlr_total As System.Windows.Forms.TextBox
    Friend WithEvents txt_vlr_unit As System.Windows.Forms.TextBox
    Friend WithEvents txt_total_geral As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents id_interno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id_prod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cod_barras As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descricao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qtde As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vlr_unit_grp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Vlr_ttl_grp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents baixar As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents id_interno_grid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
