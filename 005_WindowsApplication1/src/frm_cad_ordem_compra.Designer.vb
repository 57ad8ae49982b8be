<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_ordem_compra
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.bt_adicionar_produto = New System.Windows.Forms.Button()
        Me.txt_percentual_ipi = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txt_id_produto = New System.Windows.Forms.TextBox()
        Me.txt_valor_ipi_unitario = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txt_valor_unitario = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txt_quantidade_unitario = New System.Windows.Forms.TextBox()
        Me.txt_valor_total_unitario = New System.Windows.Forms.TextBox()
        Me.txt_valor_ipi_total = New System.Windows.Forms.TextBox()
        Me.txt_subtotal = New System.Windows.Forms.TextBox()
        Me.txt_valor_frete = New System.Windows.Forms.TextBox()
        Me.txt_valor_total = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.dbg_produto = New System.Windows.Forms.DataGridView()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_excluir = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmb_frete = New System.Windows.Forms.ComboBox()
        Me.cmb_cp = New System.Windows.Forms.ComboBox()
        Me.cmb_fp = New System.Windows.Forms.ComboBox()
        Me.txt_id_fp = New System.Windows.Forms.TextBox()
        Me.txt_observacao = New System.Windows.Forms.TextBox()
        Me.txt_contato = New System.Windows.Forms.TextBox()
        Me.txt_id_cp = New System.Windows.Forms.TextBox()
        Me.cmb_fornecedor = New System.Windows.Forms.ComboBox()
        Me.txt_id_fornecedor = New System.Windows.Forms.TextBox()
        Me.txt_id_ordem_compra = New System.Windows.Forms.TextBox()
        Me.dt_data_emissao = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_cod_um = New System.Windows.Forms.TextBox()
        Me.cmb_descricao_produto = New System.Windows.Forms.ComboBox()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.cmb_ccusto = New System.Windows.Forms.ComboBox()
        Me.txt_id_ccusto = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmb_contas_a_pagar = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt_id_interno_venda = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txt_id_venda = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txt_complemento_produto = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.dbg_ambientes = New System.Windows.Forms.DataGridView()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txt_requisicao_compra = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txt_id_requisicao = New System.Windows.Forms.TextBox()
        Me.dbg_requisicao = New System.Windows.Forms.DataGridView()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.dt_prazo_entrega = New System.Windows.Forms.DateTimePicker()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txt_numero_pedido_fornecedor = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Id_int = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id_prod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao_produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.um = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.quantidade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vlr_unit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.aliq_ipi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.total_ipi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdIntVenda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NPedForn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.excluir = New System.Windows.Forms.DataGridViewImageColumn()
        Me.bt_reimprimir = New System.Windows.Forms.Button()
        Me.id_interno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ambiente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_requisicao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.quantidade_requisicao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao_requisicao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dbg_produto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_ambientes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_requisicao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.dbg_produto.AllowUserToAddRows = False
        Me.dbg_produto.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id_int, Me.Id_prod, Me.descricao_produto, Me.um, Me.quantidade, Me.vlr_unit, Me.valor_total, Me.aliq_ipi, Me.total_ipi, Me.IdIntVenda, Me.NPedForn, Me.excluir})
        Me.Id_int.HeaderText = "Id int"
        Me.Id_int.Name = "Id_int"
        Me.Id_prod.HeaderText = "Id prod"
        Me.Id_prod.Name = "Id_prod"
        Me.descricao_produto.HeaderText = "descricao produto"
        Me.descricao_produto.Name = "descricao_produto"
        Me.um.HeaderText = "um"
        Me.um.Name = "um"
        Me.quantidade.HeaderText = "quantidade"
        Me.quantidade.Name = "quantidade"
        Me.vlr_unit.HeaderText = "vlr unit"
        Me.vlr_unit.Name = "vlr_unit"
        Me.valor_total.HeaderText = "valor total"
        Me.valor_total.Name = "valor_total"
        Me.aliq_ipi.HeaderText = "aliq ipi"
        Me.aliq_ipi.Name = "aliq_ipi"
        Me.total_ipi.HeaderText = "total ipi"
        Me.total_ipi.Name = "total_ipi"
        Me.IdIntVenda.HeaderText = "IdIntVenda"
        Me.IdIntVenda.Name = "IdIntVenda"
        Me.NPedForn.HeaderText = "NPedForn"
        Me.NPedForn.Name = "NPedForn"
        Me.excluir.HeaderText = "excluir"
        Me.excluir.Name = "excluir"
        Me.dbg_ambientes.AllowUserToAddRows = False
        Me.dbg_ambientes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_interno, Me.ambiente})
        Me.id_interno.HeaderText = "id interno"
        Me.id_interno.Name = "id_interno"
        Me.ambiente.HeaderText = "ambiente"
        Me.ambiente.Name = "ambiente"
        Me.dbg_requisicao.AllowUserToAddRows = False
        Me.dbg_requisicao.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_requisicao, Me.quantidade_requisicao, Me.descricao_requisicao})
        Me.id_requisicao.HeaderText = "id requisicao"
        Me.id_requisicao.Name = "id_requisicao"
        Me.quantidade_requisicao.HeaderText = "quantidade requisicao"
        Me.quantidade_requisicao.Name = "quantidade_requisicao"
        Me.descricao_requisicao.HeaderText = "descricao requisicao"
        Me.descricao_requisicao.Name = "descricao_requisicao"
        Me.cmb_frete.Items.AddRange(New Object() {"CIF", "FOB"})
        Me.cmb_contas_a_pagar.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.dbg_produto.Location = New System.Drawing.Point(12, 12)
        Me.dbg_produto.Name = "dbg_produto"
        Me.dbg_produto.Size = New System.Drawing.Size(1188, 180)
        Me.dbg_ambientes.Location = New System.Drawing.Point(12, 198)
        Me.dbg_ambientes.Name = "dbg_ambientes"
        Me.dbg_ambientes.Size = New System.Drawing.Size(1188, 180)
        Me.dbg_requisicao.Location = New System.Drawing.Point(12, 384)
        Me.dbg_requisicao.Name = "dbg_requisicao"
        Me.dbg_requisicao.Size = New System.Drawing.Size(1188, 180)
        Me.GroupBox1.Location = New System.Drawing.Point(147, 570)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(250, 20)
        Me.GroupBox1.Text = "GroupBox1"
        Me.bt_adicionar_produto.Location = New System.Drawing.Point(547, 570)
        Me.bt_adicionar_produto.Name = "bt_adicionar_produto"
        Me.bt_adicionar_produto.Size = New System.Drawing.Size(250, 23)
        Me.bt_adicionar_produto.Text = "adicionar produto"
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(812, 573)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "percentual ipi"
        Me.txt_percentual_ipi.Location = New System.Drawing.Point(947, 570)
        Me.txt_percentual_ipi.Name = "txt_percentual_ipi"
        Me.txt_percentual_ipi.Size = New System.Drawing.Size(250, 20)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 600)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "id produto"
        Me.txt_id_produto.Location = New System.Drawing.Point(147, 597)
        Me.txt_id_produto.Name = "txt_id_produto"
        Me.txt_id_produto.Size = New System.Drawing.Size(250, 20)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(412, 600)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "valor ipi unitario"
        Me.txt_valor_ipi_unitario.Location = New System.Drawing.Point(547, 597)
        Me.txt_valor_ipi_unitario.Name = "txt_valor_ipi_unitario"
        Me.txt_valor_ipi_unitario.Size = New System.Drawing.Size(250, 20)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(812, 600)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "valor unitario"
        Me.txt_valor_unitario.Location = New System.Drawing.Point(947, 597)
        Me.txt_valor_unitario.Name = "txt_valor_unitario"
        Me.txt_valor_unitario.Size = New System.Drawing.Size(250, 20)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 627)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "quantidade unitario"
        Me.txt_quantidade_unitario.Location = New System.Drawing.Point(147, 624)
        Me.txt_quantidade_unitario.Name = "txt_quantidade_unitario"
        Me.txt_quantidade_unitario.Size = New System.Drawing.Size(250, 20)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(412, 627)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "valor total unitario"
        Me.txt_valor_total_unitario.Location = New System.Drawing.Point(547, 624)
        Me.txt_valor_total_unitario.Name = "txt_valor_total_unitario"
        Me.txt_valor_total_unitario.Size = New System.Drawing.Size(250, 20)
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(812, 627)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "valor ipi total"
        Me.txt_valor_ipi_total.Location = New System.Drawing.Point(947, 624)
        Me.txt_valor_ipi_total.Name = "txt_valor_ipi_total"
        Me.txt_valor_ipi_total.Size = New System.Drawing.Size(250, 20)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 654)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "subtotal"
        Me.txt_subtotal.Location = New System.Drawing.Point(147, 651)
        Me.txt_subtotal.Name = "txt_subtotal"
        Me.txt_subtotal.Size = New System.Drawing.Size(250, 20)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(412, 654)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "valor frete"
        Me.txt_valor_frete.Location = New System.Drawing.Point(547, 651)
        Me.txt_valor_frete.Name = "txt_valor_frete"
        Me.txt_valor_frete.Size = New System.Drawing.Size(250, 20)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(812, 654)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "valor total"
        Me.txt_valor_total.Location = New System.Drawing.Point(947, 651)
        Me.txt_valor_total.Name = "txt_valor_total"
        Me.txt_valor_total.Size = New System.Drawing.Size(250, 20)
        Me.bt_salvar.Location = New System.Drawing.Point(147, 678)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(250, 23)
        Me.bt_salvar.Text = "salvar"
        Me.bt_sair.Location = New System.Drawing.Point(547, 678)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(250, 23)
        Me.bt_sair.Text = "sair"
        Me.bt_limpar.Location = New System.Drawing.Point(947, 678)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(250, 23)
        Me.bt_limpar.Text = "limpar"
        Me.bt_pesquisar.Location = New System.Drawing.Point(147, 705)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(250, 23)
        Me.bt_pesquisar.Text = "pesquisar"
        Me.bt_excluir.Location = New System.Drawing.Point(547, 705)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(250, 23)
        Me.bt_excluir.Text = "excluir"
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(812, 708)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "frete"
        Me.cmb_frete.Location = New System.Drawing.Point(947, 705)
        Me.cmb_frete.Name = "cmb_frete"
        Me.cmb_frete.Size = New System.Drawing.Size(250, 21)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(12, 735)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "cp"
        Me.cmb_cp.Location = New System.Drawing.Point(147, 732)
        Me.cmb_cp.Name = "cmb_cp"
        Me.cmb_cp.Size = New System.Drawing.Size(250, 21)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(412, 735)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "fp"
        Me.cmb_fp.Location = New System.Drawing.Point(547, 732)
        Me.cmb_fp.Name = "cmb_fp"
        Me.cmb_fp.Size = New System.Drawing.Size(250, 21)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(812, 735)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "id fp"
        Me.txt_id_fp.Location = New System.Drawing.Point(947, 732)
        Me.txt_id_fp.Name = "txt_id_fp"
        Me.txt_id_fp.Size = New System.Drawing.Size(250, 20)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 762)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "observacao"
        Me.txt_observacao.Location = New System.Drawing.Point(147, 759)
        Me.txt_observacao.Name = "txt_observacao"
        Me.txt_observacao.Size = New System.Drawing.Size(250, 20)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(412, 762)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "contato"
        Me.txt_contato.Location = New System.Drawing.Point(547, 759)
        Me.txt_contato.Name = "txt_contato"
        Me.txt_contato.Size = New System.Drawing.Size(250, 20)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(812, 762)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "id cp"
        Me.txt_id_cp.Location = New System.Drawing.Point(947, 759)
        Me.txt_id_cp.Name = "txt_id_cp"
        Me.txt_id_cp.Size = New System.Drawing.Size(250, 20)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 789)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "fornecedor"
        Me.cmb_fornecedor.Location = New System.Drawing.Point(147, 786)
        Me.cmb_fornecedor.Name = "cmb_fornecedor"
        Me.cmb_fornecedor.Size = New System.Drawing.Size(250, 21)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(412, 789)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "id fornecedor"
        Me.txt_id_fornecedor.Location = New System.Drawing.Point(547, 786)
        Me.txt_id_fornecedor.Name = "txt_id_fornecedor"
        Me.txt_id_fornecedor.Size = New System.Drawing.Size(250, 20)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(812, 789)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "id ordem compra"
        Me.txt_id_ordem_compra.Location = New System.Drawing.Point(947, 786)
        Me.txt_id_ordem_compra.Name = "txt_id_ordem_compra"
        Me.txt_id_ordem_compra.Size = New System.Drawing.Size(250, 20)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 816)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "data emissao"
        Me.dt_data_emissao.Location = New System.Drawing.Point(147, 813)
        Me.dt_data_emissao.Name = "dt_data_emissao"
        Me.dt_data_emissao.Size = New System.Drawing.Size(250, 20)
        Me.dt_data_emissao.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(412, 816)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "cod um"
        Me.txt_cod_um.Location = New System.Drawing.Point(547, 813)
        Me.txt_cod_um.Name = "txt_cod_um"
        Me.txt_cod_um.Size = New System.Drawing.Size(250, 20)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(812, 816)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "descricao produto"
        Me.cmb_descricao_produto.Location = New System.Drawing.Point(947, 813)
        Me.cmb_descricao_produto.Name = "cmb_descricao_produto"
        Me.cmb_descricao_produto.Size = New System.Drawing.Size(250, 21)
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(12, 843)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "ccusto"
        Me.cmb_ccusto.Location = New System.Drawing.Point(147, 840)
        Me.cmb_ccusto.Name = "cmb_ccusto"
        Me.cmb_ccusto.Size = New System.Drawing.Size(250, 21)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(412, 843)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "id ccusto"
        Me.txt_id_ccusto.Location = New System.Drawing.Point(547, 840)
        Me.txt_id_ccusto.Name = "txt_id_ccusto"
        Me.txt_id_ccusto.Size = New System.Drawing.Size(250, 20)
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(812, 843)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "contas a pagar"
        Me.cmb_contas_a_pagar.Location = New System.Drawing.Point(947, 840)
        Me.cmb_contas_a_pagar.Name = "cmb_contas_a_pagar"
        Me.cmb_contas_a_pagar.Size = New System.Drawing.Size(250, 21)
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(12, 870)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "id interno venda"
        Me.txt_id_interno_venda.Location = New System.Drawing.Point(147, 867)
        Me.txt_id_interno_venda.Name = "txt_id_interno_venda"
        Me.txt_id_interno_venda.Size = New System.Drawing.Size(250, 20)
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(412, 870)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "id venda"
        Me.txt_id_venda.Location = New System.Drawing.Point(547, 867)
        Me.txt_id_venda.Name = "txt_id_venda"
        Me.txt_id_venda.Size = New System.Drawing.Size(250, 20)
        Me.Panel1.Location = New System.Drawing.Point(947, 867)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(250, 20)
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(12, 897)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "complemento produto"
        Me.txt_complemento_produto.Location = New System.Drawing.Point(147, 894)
        Me.txt_complemento_produto.Name = "txt_complemento_produto"
        Me.txt_complemento_produto.Size = New System.Drawing.Size(250, 20)
        Me.Button1.Location = New System.Drawing.Point(547, 894)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(250, 23)
        Me.Button1.Text = "pesquisar venda"
        Me.Panel2.Location = New System.Drawing.Point(947, 894)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(250, 20)
        Me.Button2.Location = New System.Drawing.Point(147, 921)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(250, 23)
        Me.Button2.Text = "pesquisar requisicao"
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(412, 924)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "requisicao compra"
        Me.txt_requisicao_compra.Location = New System.Drawing.Point(547, 921)
        Me.txt_requisicao_compra.Name = "txt_requisicao_compra"
        Me.txt_requisicao_compra.Size = New System.Drawing.Size(250, 20)
        Me.Panel3.Location = New System.Drawing.Point(947, 921)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(250, 20)
        Me.txt_id_requisicao.Location = New System.Drawing.Point(147, 948)
        Me.txt_id_requisicao.Name = "txt_id_requisicao"
        Me.txt_id_requisicao.Size = New System.Drawing.Size(250, 20)
        Me.dt_prazo_entrega.Location = New System.Drawing.Point(547, 948)
        Me.dt_prazo_entrega.Name = "dt_prazo_entrega"
        Me.dt_prazo_entrega.Size = New System.Drawing.Size(250, 20)
        Me.dt_prazo_entrega.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.Panel4.Location = New System.Drawing.Point(947, 948)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(250, 20)
        Me.txt_numero_pedido_fornecedor.Location = New System.Drawing.Point(147, 975)
        Me.txt_numero_pedido_fornecedor.Name = "txt_numero_pedido_fornecedor"
        Me.txt_numero_pedido_fornecedor.Size = New System.Drawing.Size(250, 20)
        Me.bt_reimprimir.Location = New System.Drawing.Point(547, 975)
        Me.bt_reimprimir.Name = "bt_reimprimir"
        Me.bt_reimprimir.Size = New System.Drawing.Size(250, 23)
        Me.bt_reimprimir.Text = "reimprimir"
        '
        'frm_cad_ordem_compra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1212, 700)
        Me.Controls.Add(Me.dbg_produto)
        Me.Controls.Add(Me.dbg_ambientes)
        Me.Controls.Add(Me.dbg_requisicao)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.bt_adicionar_produto)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txt_percentual_ipi)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txt_id_produto)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txt_valor_ipi_unitario)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txt_valor_unitario)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txt_quantidade_unitario)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txt_valor_total_unitario)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.txt_valor_ipi_total)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txt_subtotal)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txt_valor_frete)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txt_valor_total)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.bt_excluir)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.cmb_frete)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.cmb_cp)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmb_fp)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txt_id_fp)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt_observacao)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt_contato)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt_id_cp)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmb_fornecedor)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_id_fornecedor)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_id_ordem_compra)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dt_data_emissao)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txt_cod_um)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.cmb_descricao_produto)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.cmb_ccusto)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.txt_id_ccusto)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.cmb_contas_a_pagar)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.txt_id_interno_venda)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.txt_id_venda)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.txt_complemento_produto)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.txt_requisicao_compra)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.txt_id_requisicao)
        Me.Controls.Add(Me.dt_prazo_entrega)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.txt_numero_pedido_fornecedor)
        Me.Controls.Add(Me.bt_reimprimir)
        Me.KeyPreview = True
        Me.Name = "frm_cad_ordem_compra"
        Me.Text = "Cadastro de Ordem de Compra"
        CType(Me.dbg_produto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_ambientes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_requisicao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents bt_adicionar_produto As Button
    Friend WithEvents txt_percentual_ipi As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents txt_id_produto As TextBox
    Friend WithEvents txt_valor_ipi_unitario As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents txt_valor_unitario As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents txt_quantidade_unitario As TextBox
    Friend WithEvents txt_valor_total_unitario As TextBox
    Friend WithEvents txt_valor_ipi_total As TextBox
    Friend WithEvents txt_subtotal As TextBox
    Friend WithEvents txt_valor_frete As TextBox
    Friend WithEvents txt_valor_total As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents dbg_produto As DataGridView
    Friend WithEvents bt_salvar As Button
    Friend WithEvents bt_sair As Button
    Friend WithEvents bt_limpar As Button
    Friend WithEvents bt_pesquisar As Button
    Friend WithEvents bt_excluir As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents cmb_frete As ComboBox
    Friend WithEvents cmb_cp As ComboBox
    Friend WithEvents cmb_fp As ComboBox
    Friend WithEvents txt_id_fp As TextBox
    Friend WithEvents txt_observacao As TextBox
    Friend WithEvents txt_contato As TextBox
    Friend WithEvents txt_id_cp As TextBox
    Friend WithEvents cmb_fornecedor As ComboBox
    Friend WithEvents txt_id_fornecedor As TextBox
    Friend WithEvents txt_id_ordem_compra As TextBox
    Friend WithEvents dt_data_emissao As DateTimePicker
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txt_cod_um As TextBox
    Friend WithEvents cmb_descricao_produto As ComboBox
    Friend WithEvents DataGridViewImageColumn1 As DataGridViewImageColumn
    Friend WithEvents cmb_ccusto As ComboBox
    Friend WithEvents txt_id_ccusto As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents cmb_contas_a_pagar As ComboBox
    Friend WithEvents Label16 As Label
    Friend WithEvents txt_id_interno_venda As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents txt_id_venda As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents txt_complemento_produto As TextBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Button1 As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label26 As Label
    Friend WithEvents dbg_ambientes As DataGridView
    Friend WithEvents Button2 As Button
    Friend WithEvents txt_requisicao_compra As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label27 As Label
    Friend WithEvents txt_id_requisicao As TextBox
    Friend WithEvents dbg_requisicao As DataGridView
    Friend WithEvents Label29 As Label
    Friend WithEvents dt_prazo_entrega As DateTimePicker
    Friend WithEvents Panel4 As Panel
    Friend WithEvents txt_numero_pedido_fornecedor As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents Id_int As DataGridViewTextBoxColumn
    Friend WithEvents Id_prod As DataGridViewTextBoxColumn
    Friend WithEvents descricao_produto As DataGridViewTextBoxColumn
    Friend WithEvents um As DataGridViewTextBoxColumn
    Friend WithEvents quantidade As DataGridViewTextBoxColumn
    Friend WithEvents vlr_unit As DataGridViewTextBoxColumn
    Friend WithEvents valor_total As DataGridViewTextBoxColumn
    Friend WithEvents aliq_ipi As DataGridViewTextBoxColumn
    Friend WithEvents total_ipi As DataGridViewTextBoxColumn
    Friend WithEvents IdIntVenda As DataGridViewTextBoxColumn
    Friend WithEvents NPedForn As DataGridViewTextBoxColumn
    Friend WithEvents excluir As DataGridViewImageColumn
    Friend WithEvents bt_reimprimir As Button
    Friend WithEvents id_interno As DataGridViewTextBoxColumn
    Friend WithEvents ambiente As DataGridViewTextBoxColumn
    Friend WithEvents id_requisicao As DataGridViewTextBoxColumn
    Friend WithEvents quantidade_requisicao As DataGridViewTextBoxColumn
    Friend WithEvents descricao_requisicao As DataGridViewTextBoxColumn
End Class
