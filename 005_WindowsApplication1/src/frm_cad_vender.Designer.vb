<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_cad_vender
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CMB_STATUS = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TXT_ID_VENDA = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TXT_ID_ATENDIMENTO = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DT_HORA_EMISSAO = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DT_DATA_EMISSAO = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CMB_NOME_VENDEDOR = New System.Windows.Forms.ComboBox()
        Me.TXT_ID_VENDEDOR = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BT_CADASTRAR_CLIENTE = New System.Windows.Forms.Button()
        Me.CMB_NOME_CLIENTE = New System.Windows.Forms.ComboBox()
        Me.TXT_ID_CLIENTE = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TXT_PONTO_REFERENCIA = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TXT_COMPLEMENTO = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TXT_BAIRRO = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TXT_NUMERO_ENDERECO = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TXT_ENDERECO = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CMB_UF = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CMB_OPERADORA_02 = New System.Windows.Forms.ComboBox()
        Me.TXT_CELULAR_02 = New System.Windows.Forms.TextBox()
        Me.CMB_OPERADORA_01 = New System.Windows.Forms.ComboBox()
        Me.TXT_CELULAR_01 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TXT_TELEFONE_02 = New System.Windows.Forms.TextBox()
        Me.TXT_TELEFONE_01 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.BT_ENVIAR_EMAIL = New System.Windows.Forms.Button()
        Me.TXT_EMAIL = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TXT_ID_CIDADE = New System.Windows.Forms.TextBox()
        Me.TXT_ID_UF = New System.Windows.Forms.TextBox()
        Me.CMB_CIDADE = New System.Windows.Forms.ComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.CMB_MARKETING = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TXT_AMBIENTES = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.BT_CADASTRAR_PERDIDO = New System.Windows.Forms.Button()
        Me.TXT_PERDIDO = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TXT_CONCORRENTES = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TXT_PERSPECTIVA_VENDA = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.CMB_MOTIVACAO_CLIENTE = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.CMB_PERFIL_CLIENTE = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.BT_CADASTRAR_CONDOMINIO = New System.Windows.Forms.Button()
        Me.CMB_NOME_CONDOMINIO = New System.Windows.Forms.ComboBox()
        Me.TXT_ID_CONDOMINIO = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.BT_CADASTRAR_ARQUITETO = New System.Windows.Forms.Button()
        Me.CMB_NOME_ARQUITETO = New System.Windows.Forms.ComboBox()
        Me.TXT_ID_ARQUITETO = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TXT_TELEFONE_CONTATO = New System.Windows.Forms.TextBox()
        Me.TXT_CONTATO = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.BT_ACOMPANHAMENTO = New System.Windows.Forms.Button()
        Me.BT_CHECK_LIST_COZINHA = New System.Windows.Forms.Button()
        Me.BT_CHECK_LIST_DORMITORIO = New System.Windows.Forms.Button()
        Me.BT_CHECK_LIST_HOME = New System.Windows.Forms.Button()
        Me.BT_CHECK_LIST_BANHEIRO = New System.Windows.Forms.Button()
        Me.CMB_TIPO_PROJETO = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.DT_DATA_FECHAMENTO = New System.Windows.Forms.DateTimePicker()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.DT_DATA_APRESENTACAO = New System.Windows.Forms.DateTimePicker()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.DT_DATA_MEDICAO = New System.Windows.Forms.DateTimePicker()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TXT_REFERENCIA = New System.Windows.Forms.TextBox()
        Me.TXT_DIGITADO_POR = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.DBG_PRODUTOS = New System.Windows.Forms.DataGridView()
        Me.BT_CADASTRAR_PRODUTO = New System.Windows.Forms.Button()
        Me.TXT_DESCRICAO_PRODUTO = New System.Windows.Forms.TextBox()
        Me.TXT_IMPORTAR_XML = New System.Windows.Forms.Button()
        Me.TXT_VALOR_TOTAL = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TXT_VALOR_UNITARIO = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TXT_QUANTIDADE = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TXT_UM = New System.Windows.Forms.TextBox()
        Me.CMB_NOME_PRODUTO = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TXT_ID_PRODUTO = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TXT_TOTAL_GERAL = New System.Windows.Forms.TextBox()
        Me.TXT_DESCONTO = New System.Windows.Forms.TextBox()
        Me.TXT_SUBTOTAL_GERAL = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TXT_PRIMEIRA_PARCELA = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TXT_QUANTIDADE_PARCELA = New System.Windows.Forms.TextBox()
        Me.TXT_COEFICIENTE = New System.Windows.Forms.TextBox()
        Me.TXT_VALOR_FINANCIAR = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TXT_VALOR_ENTRADA = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.CMB_NOME_CONDICAO_PAGAMENTO = New System.Windows.Forms.ComboBox()
        Me.CMB_NOME_FINANCEIRA = New System.Windows.Forms.ComboBox()
        Me.CMB_NOME_FORMA_PAGAMENTO = New System.Windows.Forms.ComboBox()
        Me.TXT_ID_CONDICAO_PAGAMENTO = New System.Windows.Forms.TextBox()
        Me.TXT_ID_FINANCEIRA = New System.Windows.Forms.TextBox()
        Me.TXT_ID_FORMA_PAGAMENTO = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TXT_ID_ORCAMENTO = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.DBG_VENCIMENTOS = New System.Windows.Forms.DataGridView()
        Me.TXT_VALOR_PARCELA = New System.Windows.Forms.TextBox()
        Me.TXT_DIA_VENCIMENTO = New System.Windows.Forms.TextBox()
        Me.BT_SALVAR = New System.Windows.Forms.Button()
        Me.BT_LIMPAR = New System.Windows.Forms.Button()
        Me.BT_PESQUISA_PRODUTO = New System.Windows.Forms.Button()
        Me.BT_IMPRIMIR = New System.Windows.Forms.Button()
        Me.BT_RECIBO = New System.Windows.Forms.Button()
        Me.BT_CARNE = New System.Windows.Forms.Button()
        Me.BT_SAIR = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.CMB_NOME_CCUSTO = New System.Windows.Forms.ComboBox()
        Me.TXT_ID_CCUSTO = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.DT_ENTREGAR_EM = New System.Windows.Forms.DateTimePicker()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TXT_INTERVALO = New System.Windows.Forms.TextBox()
        Me.bt_promob = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.BT_DESCONTO = New System.Windows.Forms.Button()
        Me.TXT_VALOR_FINAL_FINANCIADO = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.DT_DATA_DIA = New System.Windows.Forms.DateTimePicker()
        Me.BT_CONTRATO = New System.Windows.Forms.Button()
        Me.BT_ENTREGAR_EM = New System.Windows.Forms.Button()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.tb_acompanhamento = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Painel_apuracao = New System.Windows.Forms.Panel()
        Me.txt_vlr_montador = New System.Windows.Forms.TextBox()
        Me.txt_vlr_indicador = New System.Windows.Forms.TextBox()
        Me.txt_vlr_vendedor = New System.Windows.Forms.TextBox()
        Me.txt_vlr_outros = New System.Windows.Forms.TextBox()
        Me.txt_vlr_frete = New System.Windows.Forms.TextBox()
        Me.txt_vlr_icms = New System.Windows.Forms.TextBox()
        Me.txt_mg_pb = New System.Windows.Forms.TextBox()
        Me.txt_cpromob = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.bt_libera_apuracao = New System.Windows.Forms.Button()
        Me.txt_libera_senha = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.txt_libera_usuario = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txt_valor_lucro = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.txt_custo_total_pedido = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.txt_programacao_montagem_real = New System.Windows.Forms.TextBox()
        Me.txt_chegada_mercadoria_real = New System.Windows.Forms.TextBox()
        Me.txt_implantacao_pedido_real = New System.Windows.Forms.TextBox()
        Me.txt_revisao_projeto_real = New System.Windows.Forms.TextBox()
        Me.txt_liberacao_financeira_real = New System.Windows.Forms.TextBox()
        Me.txt_conferencia_medida_real = New System.Windows.Forms.TextBox()
        Me.txt_data_entrega_real = New System.Windows.Forms.TextBox()
        Me.txt_programacao_montagem_prev = New System.Windows.Forms.TextBox()
        Me.txt_programacao_entrega_prev = New System.Windows.Forms.TextBox()
        Me.txt_implantacao_pedido_prev = New System.Windows.Forms.TextBox()
        Me.txt_revisao_projeto_prev = New System.Windows.Forms.TextBox()
        Me.txt_liberacao_financeira_prev = New System.Windows.Forms.TextBox()
        Me.txt_conferencia_medida_prev = New System.Windows.Forms.TextBox()
        Me.txt_entrega_inicial_prev = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.TXT_DESCONTO_GERAL_1 = New System.Windows.Forms.TextBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.txt_desconto_gerente = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.dbg_comentario_venda = New System.Windows.Forms.DataGridView()
        Me.txt_comentario_venda = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.cmb_familia = New System.Windows.Forms.ComboBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.txt_id_familia = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.dbg_montagem = New System.Windows.Forms.DataGridView()
        Me.lst_referencia = New System.Windows.Forms.ListBox()
        Me.TXT_ENDERECO_ENTREGA = New System.Windows.Forms.TextBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.bt_pesq_orcamento = New System.Windows.Forms.Button()
        Me.bt_pesq_atendimento = New System.Windows.Forms.Button()
        Me.bt_pesq_venda = New System.Windows.Forms.Button()
        Me.txt_observacao = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.txt_cep_rua = New System.Windows.Forms.TextBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.cmb_perdido = New System.Windows.Forms.ComboBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.cmb_captador = New System.Windows.Forms.ComboBox()
        Me.txt_id_captador = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.txt_conta_corrente = New System.Windows.Forms.TextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.txt_cheque_inicial = New System.Windows.Forms.TextBox()
        Me.txt_agencia = New System.Windows.Forms.TextBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.txt_banco = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.cmb_nome_indicador = New System.Windows.Forms.ComboBox()
        Me.txt_idcod_indicador = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.txt_idvenda_indicador = New System.Windows.Forms.TextBox()
        Me.txt_valor_orcamento = New System.Windows.Forms.TextBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.txt_hora_apresentacao = New System.Windows.Forms.ComboBox()
        Me.txt_hora_medicao = New System.Windows.Forms.ComboBox()
        Me.cmb_concorrente_3 = New System.Windows.Forms.ComboBox()
        Me.cmb_concorrente_2 = New System.Windows.Forms.ComboBox()
        Me.cmb_concorrente_1 = New System.Windows.Forms.ComboBox()
        Me.lbl_valor_liquido_venda = New System.Windows.Forms.Label()
        Me.txt_excecao = New System.Windows.Forms.TextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.txt_venda_relacionada = New System.Windows.Forms.TextBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.parcela = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vencimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FormaPagto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NCheque = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CCorrente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Banco = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Agencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.comentario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.data_venda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.item = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.montador = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Lbl_Nome_Do_Computador = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.cmb_tipo_madeira = New System.Windows.Forms.ComboBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nome_produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.um = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.quantidade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_unitario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dados_produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mascara = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.caminho_xml = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cpromob = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mg_pb = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.perc_icms = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vlr_icms = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.perc_frete = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vlr_frete = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.perc_outros = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vlr_outros = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.perc_vendedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vlr_vendedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.perc_indicador = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vlr_indicador = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.perc_montador = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vlr_montador = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.desconto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vlr_venda_ajuda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id_Familia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tipo_madeira = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.cmb_emitir_boleto = New System.Windows.Forms.ComboBox()
        CType(Me.DBG_VENCIMENTOS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_comentario_venda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_montagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBG_PRODUTOS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.DBG_VENCIMENTOS.AllowUserToAddRows = False
        Me.DBG_VENCIMENTOS.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.parcela, Me.valor, Me.vencimento, Me.FormaPagto, Me.NCheque, Me.CCorrente, Me.Banco, Me.Agencia})
        Me.parcela.HeaderText = "parcela"
        Me.parcela.Name = "parcela"
        Me.valor.HeaderText = "valor"
        Me.valor.Name = "valor"
        Me.vencimento.HeaderText = "vencimento"
        Me.vencimento.Name = "vencimento"
        Me.FormaPagto.HeaderText = "FormaPagto"
        Me.FormaPagto.Name = "FormaPagto"
        Me.NCheque.HeaderText = "NCheque"
        Me.NCheque.Name = "NCheque"
        Me.CCorrente.HeaderText = "CCorrente"
        Me.CCorrente.Name = "CCorrente"
        Me.Banco.HeaderText = "Banco"
        Me.Banco.Name = "Banco"
        Me.Agencia.HeaderText = "Agencia"
        Me.Agencia.Name = "Agencia"
        Me.dbg_comentario_venda.AllowUserToAddRows = False
        Me.dbg_comentario_venda.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.data, Me.comentario})
        Me.data.HeaderText = "data"
        Me.data.Name = "data"
        Me.comentario.HeaderText = "comentario"
        Me.comentario.Name = "comentario"
        Me.dbg_montagem.AllowUserToAddRows = False
        Me.dbg_montagem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.data_venda, Me.item, Me.montador, Me.status})
        Me.data_venda.HeaderText = "data venda"
        Me.data_venda.Name = "data_venda"
        Me.item.HeaderText = "item"
        Me.item.Name = "item"
        Me.montador.HeaderText = "montador"
        Me.montador.Name = "montador"
        Me.status.HeaderText = "status"
        Me.status.Name = "status"
        Me.DBG_PRODUTOS.AllowUserToAddRows = False
        Me.DBG_PRODUTOS.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.codigo, Me.nome_produto, Me.um, Me.quantidade, Me.valor_unitario, Me.valor_total, Me.dados_produto, Me.mascara, Me.caminho_xml, Me.cpromob, Me.mg_pb, Me.perc_icms, Me.vlr_icms, Me.perc_frete, Me.vlr_frete, Me.perc_outros, Me.vlr_outros, Me.perc_vendedor, Me.vlr_vendedor, Me.perc_indicador, Me.vlr_indicador, Me.perc_montador, Me.vlr_montador, Me.desconto, Me.vlr_venda_ajuda, Me.Id_Familia, Me.tipo_madeira})
        Me.codigo.HeaderText = "codigo"
        Me.codigo.Name = "codigo"
        Me.nome_produto.HeaderText = "nome produto"
        Me.nome_produto.Name = "nome_produto"
        Me.um.HeaderText = "um"
        Me.um.Name = "um"
        Me.quantidade.HeaderText = "quantidade"
        Me.quantidade.Name = "quantidade"
        Me.valor_unitario.HeaderText = "valor unitario"
        Me.valor_unitario.Name = "valor_unitario"
        Me.valor_total.HeaderText = "valor total"
        Me.valor_total.Name = "valor_total"
        Me.dados_produto.HeaderText = "dados produto"
        Me.dados_produto.Name = "dados_produto"
        Me.mascara.HeaderText = "mascara"
        Me.mascara.Name = "mascara"
        Me.caminho_xml.HeaderText = "caminho xml"
        Me.caminho_xml.Name = "caminho_xml"
        Me.cpromob.HeaderText = "cpromob"
        Me.cpromob.Name = "cpromob"
        Me.mg_pb.HeaderText = "mg pb"
        Me.mg_pb.Name = "mg_pb"
        Me.perc_icms.HeaderText = "perc icms"
        Me.perc_icms.Name = "perc_icms"
        Me.vlr_icms.HeaderText = "vlr icms"
        Me.vlr_icms.Name = "vlr_icms"
        Me.perc_frete.HeaderText = "perc frete"
        Me.perc_frete.Name = "perc_frete"
        Me.vlr_frete.HeaderText = "vlr frete"
        Me.vlr_frete.Name = "vlr_frete"
        Me.perc_outros.HeaderText = "perc outros"
        Me.perc_outros.Name = "perc_outros"
        Me.vlr_outros.HeaderText = "vlr outros"
        Me.vlr_outros.Name = "vlr_outros"
        Me.perc_vendedor.HeaderText = "perc vendedor"
        Me.perc_vendedor.Name = "perc_vendedor"
        Me.vlr_vendedor.HeaderText = "vlr vendedor"
        Me.vlr_vendedor.Name = "vlr_vendedor"
        Me.perc_indicador.HeaderText = "perc indicador"
        Me.perc_indicador.Name = "perc_indicador"
        Me.vlr_indicador.HeaderText = "vlr indicador"
        Me.vlr_indicador.Name = "vlr_indicador"
        Me.perc_montador.HeaderText = "perc montador"
        Me.perc_montador.Name = "perc_montador"
        Me.vlr_montador.HeaderText = "vlr montador"
        Me.vlr_montador.Name = "vlr_montador"
        Me.desconto.HeaderText = "desconto"
        Me.desconto.Name = "desconto"
        Me.vlr_venda_ajuda.HeaderText = "vlr venda ajuda"
        Me.vlr_venda_ajuda.Name = "vlr_venda_ajuda"
        Me.Id_Familia.HeaderText = "Id Familia"
        Me.Id_Familia.Name = "Id_Familia"
        Me.tipo_madeira.HeaderText = "tipo madeira"
        Me.tipo_madeira.Name = "tipo_madeira"
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "TabPage1"
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "TabPage2"
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "TabPage3"
        Me.TabControl1.Controls.Add(Me.tb_acompanhamento)
        Me.tb_acompanhamento.Name = "tb_acompanhamento"
        Me.tb_acompanhamento.Text = "tb acompanhamento"
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "TabPage5"
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "TabPage4"
        Me.cmb_emitir_boleto.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.CMB_STATUS.Items.AddRange(New Object() {"ate", "orc", "ctt", "ven"})
        Me.CMB_MARKETING.Items.AddRange(New Object() {"Já é cliente", "Indicação de outro cliente", "Passou em frente da loja", "Captação do vendedor", "Outdoor", "Site da fábrica", "Site da loja", "Indicação de arquiteto", "Indicação de corretor", "Revista / Jornal", "Panfletagem", "Lista / Ap. Decorado", "Mala direta loja", "Rede de amigos", "Feiras e eventos", "Propaganda(Carro)", "Mail(Marketing)", "Redes Sociais", "Televisão", "Rádio", "Localização"})
        Me.cmb_perdido.Items.AddRange(New Object() {"Não gostou", "Preço", "Concorrência", "Prazo entrega", "Atendimento", "Projeto inadequado", "Desistiu s/ falar", "Outros"})
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(1188, 30)
        Me.DBG_PRODUTOS.Location = New System.Drawing.Point(12, 48)
        Me.DBG_PRODUTOS.Name = "DBG_PRODUTOS"
        Me.DBG_PRODUTOS.Size = New System.Drawing.Size(1188, 180)
        Me.DBG_VENCIMENTOS.Location = New System.Drawing.Point(12, 234)
        Me.DBG_VENCIMENTOS.Name = "DBG_VENCIMENTOS"
        Me.DBG_VENCIMENTOS.Size = New System.Drawing.Size(1188, 180)
        Me.dbg_comentario_venda.Location = New System.Drawing.Point(12, 420)
        Me.dbg_comentario_venda.Name = "dbg_comentario_venda"
        Me.dbg_comentario_venda.Size = New System.Drawing.Size(1188, 180)
        Me.dbg_montagem.Location = New System.Drawing.Point(12, 606)
        Me.dbg_montagem.Name = "dbg_montagem"
        Me.dbg_montagem.Size = New System.Drawing.Size(1188, 180)
        Me.Panel1.Location = New System.Drawing.Point(147, 792)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(250, 20)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(412, 795)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "STATUS"
        Me.CMB_STATUS.Location = New System.Drawing.Point(547, 792)
        Me.CMB_STATUS.Name = "CMB_STATUS"
        Me.CMB_STATUS.Size = New System.Drawing.Size(250, 21)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(812, 795)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "ID VENDA"
        Me.TXT_ID_VENDA.Location = New System.Drawing.Point(947, 792)
        Me.TXT_ID_VENDA.Name = "TXT_ID_VENDA"
        Me.TXT_ID_VENDA.Size = New System.Drawing.Size(250, 20)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 822)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "ID ATENDIMENTO"
        Me.TXT_ID_ATENDIMENTO.Location = New System.Drawing.Point(147, 819)
        Me.TXT_ID_ATENDIMENTO.Name = "TXT_ID_ATENDIMENTO"
        Me.TXT_ID_ATENDIMENTO.Size = New System.Drawing.Size(250, 20)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(412, 822)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "HORA EMISSAO"
        Me.DT_HORA_EMISSAO.Location = New System.Drawing.Point(547, 819)
        Me.DT_HORA_EMISSAO.Name = "DT_HORA_EMISSAO"
        Me.DT_HORA_EMISSAO.Size = New System.Drawing.Size(250, 20)
        Me.DT_HORA_EMISSAO.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(812, 822)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "DATA EMISSAO"
        Me.DT_DATA_EMISSAO.Location = New System.Drawing.Point(947, 819)
        Me.DT_DATA_EMISSAO.Name = "DT_DATA_EMISSAO"
        Me.DT_DATA_EMISSAO.Size = New System.Drawing.Size(250, 20)
        Me.DT_DATA_EMISSAO.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 849)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "NOME VENDEDOR"
        Me.CMB_NOME_VENDEDOR.Location = New System.Drawing.Point(147, 846)
        Me.CMB_NOME_VENDEDOR.Name = "CMB_NOME_VENDEDOR"
        Me.CMB_NOME_VENDEDOR.Size = New System.Drawing.Size(250, 21)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(412, 849)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "ID VENDEDOR"
        Me.TXT_ID_VENDEDOR.Location = New System.Drawing.Point(547, 846)
        Me.TXT_ID_VENDEDOR.Name = "TXT_ID_VENDEDOR"
        Me.TXT_ID_VENDEDOR.Size = New System.Drawing.Size(250, 20)
        Me.Panel2.Location = New System.Drawing.Point(947, 846)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(250, 20)
        Me.BT_CADASTRAR_CLIENTE.Location = New System.Drawing.Point(147, 873)
        Me.BT_CADASTRAR_CLIENTE.Name = "BT_CADASTRAR_CLIENTE"
        Me.BT_CADASTRAR_CLIENTE.Size = New System.Drawing.Size(250, 23)
        Me.BT_CADASTRAR_CLIENTE.Text = "CADASTRAR CLIENTE"
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(412, 876)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "NOME CLIENTE"
        Me.CMB_NOME_CLIENTE.Location = New System.Drawing.Point(547, 873)
        Me.CMB_NOME_CLIENTE.Name = "CMB_NOME_CLIENTE"
        Me.CMB_NOME_CLIENTE.Size = New System.Drawing.Size(250, 21)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(812, 876)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "ID CLIENTE"
        Me.TXT_ID_CLIENTE.Location = New System.Drawing.Point(947, 873)
        Me.TXT_ID_CLIENTE.Name = "TXT_ID_CLIENTE"
        Me.TXT_ID_CLIENTE.Size = New System.Drawing.Size(250, 20)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 903)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "PONTO REFERENCIA"
        Me.TXT_PONTO_REFERENCIA.Location = New System.Drawing.Point(147, 900)
        Me.TXT_PONTO_REFERENCIA.Name = "TXT_PONTO_REFERENCIA"
        Me.TXT_PONTO_REFERENCIA.Size = New System.Drawing.Size(250, 20)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(412, 903)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "COMPLEMENTO"
        Me.TXT_COMPLEMENTO.Location = New System.Drawing.Point(547, 900)
        Me.TXT_COMPLEMENTO.Name = "TXT_COMPLEMENTO"
        Me.TXT_COMPLEMENTO.Size = New System.Drawing.Size(250, 20)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(812, 903)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "BAIRRO"
        Me.TXT_BAIRRO.Location = New System.Drawing.Point(947, 900)
        Me.TXT_BAIRRO.Name = "TXT_BAIRRO"
        Me.TXT_BAIRRO.Size = New System.Drawing.Size(250, 20)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 930)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "NUMERO ENDERECO"
        Me.TXT_NUMERO_ENDERECO.Location = New System.Drawing.Point(147, 927)
        Me.TXT_NUMERO_ENDERECO.Name = "TXT_NUMERO_ENDERECO"
        Me.TXT_NUMERO_ENDERECO.Size = New System.Drawing.Size(250, 20)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(412, 930)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "ENDERECO"
        Me.TXT_ENDERECO.Location = New System.Drawing.Point(547, 927)
        Me.TXT_ENDERECO.Name = "TXT_ENDERECO"
        Me.TXT_ENDERECO.Size = New System.Drawing.Size(250, 20)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(812, 930)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "UF"
        Me.CMB_UF.Location = New System.Drawing.Point(947, 927)
        Me.CMB_UF.Name = "CMB_UF"
        Me.CMB_UF.Size = New System.Drawing.Size(250, 21)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 957)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "OPERADORA 02"
        Me.CMB_OPERADORA_02.Location = New System.Drawing.Point(147, 954)
        Me.CMB_OPERADORA_02.Name = "CMB_OPERADORA_02"
        Me.CMB_OPERADORA_02.Size = New System.Drawing.Size(250, 21)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(412, 957)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "CELULAR 02"
        Me.TXT_CELULAR_02.Location = New System.Drawing.Point(547, 954)
        Me.TXT_CELULAR_02.Name = "TXT_CELULAR_02"
        Me.TXT_CELULAR_02.Size = New System.Drawing.Size(250, 20)
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(812, 957)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "OPERADORA 01"
        Me.CMB_OPERADORA_01.Location = New System.Drawing.Point(947, 954)
        Me.CMB_OPERADORA_01.Name = "CMB_OPERADORA_01"
        Me.CMB_OPERADORA_01.Size = New System.Drawing.Size(250, 21)
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(12, 984)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "CELULAR 01"
        Me.TXT_CELULAR_01.Location = New System.Drawing.Point(147, 981)
        Me.TXT_CELULAR_01.Name = "TXT_CELULAR_01"
        Me.TXT_CELULAR_01.Size = New System.Drawing.Size(250, 20)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(412, 984)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "TELEFONE 02"
        Me.TXT_TELEFONE_02.Location = New System.Drawing.Point(547, 981)
        Me.TXT_TELEFONE_02.Name = "TXT_TELEFONE_02"
        Me.TXT_TELEFONE_02.Size = New System.Drawing.Size(250, 20)
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(812, 984)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "TELEFONE 01"
        Me.TXT_TELEFONE_01.Location = New System.Drawing.Point(947, 981)
        Me.TXT_TELEFONE_01.Name = "TXT_TELEFONE_01"
        Me.TXT_TELEFONE_01.Size = New System.Drawing.Size(250, 20)
        Me.BT_ENVIAR_EMAIL.Location = New System.Drawing.Point(147, 1008)
        Me.BT_ENVIAR_EMAIL.Name = "BT_ENVIAR_EMAIL"
        Me.BT_ENVIAR_EMAIL.Size = New System.Drawing.Size(250, 23)
        Me.BT_ENVIAR_EMAIL.Text = "ENVIAR EMAIL"
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(412, 1011)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "EMAIL"
        Me.TXT_EMAIL.Location = New System.Drawing.Point(547, 1008)
        Me.TXT_EMAIL.Name = "TXT_EMAIL"
        Me.TXT_EMAIL.Size = New System.Drawing.Size(250, 20)
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(812, 1011)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "ID CIDADE"
        Me.TXT_ID_CIDADE.Location = New System.Drawing.Point(947, 1008)
        Me.TXT_ID_CIDADE.Name = "TXT_ID_CIDADE"
        Me.TXT_ID_CIDADE.Size = New System.Drawing.Size(250, 20)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(12, 1038)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "ID UF"
        Me.TXT_ID_UF.Location = New System.Drawing.Point(147, 1035)
        Me.TXT_ID_UF.Name = "TXT_ID_UF"
        Me.TXT_ID_UF.Size = New System.Drawing.Size(250, 20)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(412, 1038)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "CIDADE"
        Me.CMB_CIDADE.Location = New System.Drawing.Point(547, 1035)
        Me.CMB_CIDADE.Name = "CMB_CIDADE"
        Me.CMB_CIDADE.Size = New System.Drawing.Size(250, 21)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(812, 1038)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "MARKETING"
        Me.CMB_MARKETING.Location = New System.Drawing.Point(947, 1035)
        Me.CMB_MARKETING.Name = "CMB_MARKETING"
        Me.CMB_MARKETING.Size = New System.Drawing.Size(250, 21)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 1065)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "AMBIENTES"
        Me.TXT_AMBIENTES.Location = New System.Drawing.Point(147, 1062)
        Me.TXT_AMBIENTES.Name = "TXT_AMBIENTES"
        Me.TXT_AMBIENTES.Size = New System.Drawing.Size(250, 20)
        Me.BT_CADASTRAR_PERDIDO.Location = New System.Drawing.Point(547, 1062)
        Me.BT_CADASTRAR_PERDIDO.Name = "BT_CADASTRAR_PERDIDO"
        Me.BT_CADASTRAR_PERDIDO.Size = New System.Drawing.Size(250, 23)
        Me.BT_CADASTRAR_PERDIDO.Text = "CADASTRAR PERDIDO"
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(812, 1065)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "PERDIDO"
        Me.TXT_PERDIDO.Location = New System.Drawing.Point(947, 1062)
        Me.TXT_PERDIDO.Name = "TXT_PERDIDO"
        Me.TXT_PERDIDO.Size = New System.Drawing.Size(250, 20)
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(12, 1092)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "CONCORRENTES"
        Me.TXT_CONCORRENTES.Location = New System.Drawing.Point(147, 1089)
        Me.TXT_CONCORRENTES.Name = "TXT_CONCORRENTES"
        Me.TXT_CONCORRENTES.Size = New System.Drawing.Size(250, 20)
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(412, 1092)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "PERSPECTIVA VENDA"
        Me.TXT_PERSPECTIVA_VENDA.Location = New System.Drawing.Point(547, 1089)
        Me.TXT_PERSPECTIVA_VENDA.Name = "TXT_PERSPECTIVA_VENDA"
        Me.TXT_PERSPECTIVA_VENDA.Size = New System.Drawing.Size(250, 20)
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(812, 1092)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "MOTIVACAO CLIENTE"
        Me.CMB_MOTIVACAO_CLIENTE.Location = New System.Drawing.Point(947, 1089)
        Me.CMB_MOTIVACAO_CLIENTE.Name = "CMB_MOTIVACAO_CLIENTE"
        Me.CMB_MOTIVACAO_CLIENTE.Size = New System.Drawing.Size(250, 21)
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(12, 1119)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "PERFIL CLIENTE"
        Me.CMB_PERFIL_CLIENTE.Location = New System.Drawing.Point(147, 1116)
        Me.CMB_PERFIL_CLIENTE.Name = "CMB_PERFIL_CLIENTE"
        Me.CMB_PERFIL_CLIENTE.Size = New System.Drawing.Size(250, 21)
        Me.BT_CADASTRAR_CONDOMINIO.Location = New System.Drawing.Point(547, 1116)
        Me.BT_CADASTRAR_CONDOMINIO.Name = "BT_CADASTRAR_CONDOMINIO"
        Me.BT_CADASTRAR_CONDOMINIO.Size = New System.Drawing.Size(250, 23)
        Me.BT_CADASTRAR_CONDOMINIO.Text = "CADASTRAR CONDOMINIO"
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(812, 1119)
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "NOME CONDOMINIO"
        Me.CMB_NOME_CONDOMINIO.Location = New System.Drawing.Point(947, 1116)
        Me.CMB_NOME_CONDOMINIO.Name = "CMB_NOME_CONDOMINIO"
        Me.CMB_NOME_CONDOMINIO.Size = New System.Drawing.Size(250, 21)
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(12, 1146)
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "ID CONDOMINIO"
        Me.TXT_ID_CONDOMINIO.Location = New System.Drawing.Point(147, 1143)
        Me.TXT_ID_CONDOMINIO.Name = "TXT_ID_CONDOMINIO"
        Me.TXT_ID_CONDOMINIO.Size = New System.Drawing.Size(250, 20)
        Me.BT_CADASTRAR_ARQUITETO.Location = New System.Drawing.Point(547, 1143)
        Me.BT_CADASTRAR_ARQUITETO.Name = "BT_CADASTRAR_ARQUITETO"
        Me.BT_CADASTRAR_ARQUITETO.Size = New System.Drawing.Size(250, 23)
        Me.BT_CADASTRAR_ARQUITETO.Text = "CADASTRAR ARQUITETO"
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(812, 1146)
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "NOME ARQUITETO"
        Me.CMB_NOME_ARQUITETO.Location = New System.Drawing.Point(947, 1143)
        Me.CMB_NOME_ARQUITETO.Name = "CMB_NOME_ARQUITETO"
        Me.CMB_NOME_ARQUITETO.Size = New System.Drawing.Size(250, 21)
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(12, 1173)
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "ID ARQUITETO"
        Me.TXT_ID_ARQUITETO.Location = New System.Drawing.Point(147, 1170)
        Me.TXT_ID_ARQUITETO.Name = "TXT_ID_ARQUITETO"
        Me.TXT_ID_ARQUITETO.Size = New System.Drawing.Size(250, 20)
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(412, 1173)
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "TELEFONE CONTATO"
        Me.TXT_TELEFONE_CONTATO.Location = New System.Drawing.Point(547, 1170)
        Me.TXT_TELEFONE_CONTATO.Name = "TXT_TELEFONE_CONTATO"
        Me.TXT_TELEFONE_CONTATO.Size = New System.Drawing.Size(250, 20)
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(812, 1173)
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "CONTATO"
        Me.TXT_CONTATO.Location = New System.Drawing.Point(947, 1170)
        Me.TXT_CONTATO.Name = "TXT_CONTATO"
        Me.TXT_CONTATO.Size = New System.Drawing.Size(250, 20)
        Me.BT_ACOMPANHAMENTO.Location = New System.Drawing.Point(147, 1197)
        Me.BT_ACOMPANHAMENTO.Name = "BT_ACOMPANHAMENTO"
        Me.BT_ACOMPANHAMENTO.Size = New System.Drawing.Size(250, 23)
        Me.BT_ACOMPANHAMENTO.Text = "ACOMPANHAMENTO"
        Me.BT_CHECK_LIST_COZINHA.Location = New System.Drawing.Point(547, 1197)
        Me.BT_CHECK_LIST_COZINHA.Name = "BT_CHECK_LIST_COZINHA"
        Me.BT_CHECK_LIST_COZINHA.Size = New System.Drawing.Size(250, 23)
        Me.BT_CHECK_LIST_COZINHA.Text = "CHECK LIST COZINHA"
        Me.BT_CHECK_LIST_DORMITORIO.Location = New System.Drawing.Point(947, 1197)
        Me.BT_CHECK_LIST_DORMITORIO.Name = "BT_CHECK_LIST_DORMITORIO"
        Me.BT_CHECK_LIST_DORMITORIO.Size = New System.Drawing.Size(250, 23)
        Me.BT_CHECK_LIST_DORMITORIO.Text = "CHECK LIST DORMITORIO"
        Me.BT_CHECK_LIST_HOME.Location = New System.Drawing.Point(147, 1224)
        Me.BT_CHECK_LIST_HOME.Name = "BT_CHECK_LIST_HOME"
        Me.BT_CHECK_LIST_HOME.Size = New System.Drawing.Size(250, 23)
        Me.BT_CHECK_LIST_HOME.Text = "CHECK LIST HOME"
        Me.BT_CHECK_LIST_BANHEIRO.Location = New System.Drawing.Point(547, 1224)
        Me.BT_CHECK_LIST_BANHEIRO.Name = "BT_CHECK_LIST_BANHEIRO"
        Me.BT_CHECK_LIST_BANHEIRO.Size = New System.Drawing.Size(250, 23)
        Me.BT_CHECK_LIST_BANHEIRO.Text = "CHECK LIST BANHEIRO"
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(812, 1227)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "TIPO PROJETO"
        Me.CMB_TIPO_PROJETO.Location = New System.Drawing.Point(947, 1224)
        Me.CMB_TIPO_PROJETO.Name = "CMB_TIPO_PROJETO"
        Me.CMB_TIPO_PROJETO.Size = New System.Drawing.Size(250, 21)
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(12, 1254)
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "DATA FECHAMENTO"
        Me.DT_DATA_FECHAMENTO.Location = New System.Drawing.Point(147, 1251)
        Me.DT_DATA_FECHAMENTO.Name = "DT_DATA_FECHAMENTO"
        Me.DT_DATA_FECHAMENTO.Size = New System.Drawing.Size(250, 20)
        Me.DT_DATA_FECHAMENTO.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(412, 1254)
        Me.Label53.Name = "Label53"
        Me.Label53.Text = "DATA APRESENTACAO"
        Me.DT_DATA_APRESENTACAO.Location = New System.Drawing.Point(547, 1251)
        Me.DT_DATA_APRESENTACAO.Name = "DT_DATA_APRESENTACAO"
        Me.DT_DATA_APRESENTACAO.Size = New System.Drawing.Size(250, 20)
        Me.DT_DATA_APRESENTACAO.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(812, 1254)
        Me.Label52.Name = "Label52"
        Me.Label52.Text = "DATA MEDICAO"
        Me.DT_DATA_MEDICAO.Location = New System.Drawing.Point(947, 1251)
        Me.DT_DATA_MEDICAO.Name = "DT_DATA_MEDICAO"
        Me.DT_DATA_MEDICAO.Size = New System.Drawing.Size(250, 20)
        Me.DT_DATA_MEDICAO.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(12, 1281)
        Me.Label51.Name = "Label51"
        Me.Label51.Text = "REFERENCIA"
        Me.TXT_REFERENCIA.Location = New System.Drawing.Point(147, 1278)
        Me.TXT_REFERENCIA.Name = "TXT_REFERENCIA"
        Me.TXT_REFERENCIA.Size = New System.Drawing.Size(250, 20)
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(412, 1281)
        Me.Label50.Name = "Label50"
        Me.Label50.Text = "DIGITADO POR"
        Me.TXT_DIGITADO_POR.Location = New System.Drawing.Point(547, 1278)
        Me.TXT_DIGITADO_POR.Name = "TXT_DIGITADO_POR"
        Me.TXT_DIGITADO_POR.Size = New System.Drawing.Size(250, 20)
        Me.BT_CADASTRAR_PRODUTO.Location = New System.Drawing.Point(947, 1278)
        Me.BT_CADASTRAR_PRODUTO.Name = "BT_CADASTRAR_PRODUTO"
        Me.BT_CADASTRAR_PRODUTO.Size = New System.Drawing.Size(250, 23)
        Me.BT_CADASTRAR_PRODUTO.Text = "CADASTRAR PRODUTO"
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(12, 1308)
        Me.Label49.Name = "Label49"
        Me.Label49.Text = "DESCRICAO PRODUTO"
        Me.TXT_DESCRICAO_PRODUTO.Location = New System.Drawing.Point(147, 1305)
        Me.TXT_DESCRICAO_PRODUTO.Name = "TXT_DESCRICAO_PRODUTO"
        Me.TXT_DESCRICAO_PRODUTO.Size = New System.Drawing.Size(250, 20)
        Me.TXT_IMPORTAR_XML.Location = New System.Drawing.Point(547, 1305)
        Me.TXT_IMPORTAR_XML.Name = "TXT_IMPORTAR_XML"
        Me.TXT_IMPORTAR_XML.Size = New System.Drawing.Size(250, 23)
        Me.TXT_IMPORTAR_XML.Text = "IMPORTAR XML"
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(812, 1308)
        Me.Label48.Name = "Label48"
        Me.Label48.Text = "VALOR TOTAL"
        Me.TXT_VALOR_TOTAL.Location = New System.Drawing.Point(947, 1305)
        Me.TXT_VALOR_TOTAL.Name = "TXT_VALOR_TOTAL"
        Me.TXT_VALOR_TOTAL.Size = New System.Drawing.Size(250, 20)
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(12, 1335)
        Me.Label47.Name = "Label47"
        Me.Label47.Text = "VALOR UNITARIO"
        Me.TXT_VALOR_UNITARIO.Location = New System.Drawing.Point(147, 1332)
        Me.TXT_VALOR_UNITARIO.Name = "TXT_VALOR_UNITARIO"
        Me.TXT_VALOR_UNITARIO.Size = New System.Drawing.Size(250, 20)
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(412, 1335)
        Me.Label46.Name = "Label46"
        Me.Label46.Text = "QUANTIDADE"
        Me.TXT_QUANTIDADE.Location = New System.Drawing.Point(547, 1332)
        Me.TXT_QUANTIDADE.Name = "TXT_QUANTIDADE"
        Me.TXT_QUANTIDADE.Size = New System.Drawing.Size(250, 20)
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(812, 1335)
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "UM"
        Me.TXT_UM.Location = New System.Drawing.Point(947, 1332)
        Me.TXT_UM.Name = "TXT_UM"
        Me.TXT_UM.Size = New System.Drawing.Size(250, 20)
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(12, 1362)
        Me.Label44.Name = "Label44"
        Me.Label44.Text = "NOME PRODUTO"
        Me.CMB_NOME_PRODUTO.Location = New System.Drawing.Point(147, 1359)
        Me.CMB_NOME_PRODUTO.Name = "CMB_NOME_PRODUTO"
        Me.CMB_NOME_PRODUTO.Size = New System.Drawing.Size(250, 21)
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(412, 1362)
        Me.Label43.Name = "Label43"
        Me.Label43.Text = "ID PRODUTO"
        Me.TXT_ID_PRODUTO.Location = New System.Drawing.Point(547, 1359)
        Me.TXT_ID_PRODUTO.Name = "TXT_ID_PRODUTO"
        Me.TXT_ID_PRODUTO.Size = New System.Drawing.Size(250, 20)
        Me.Panel3.Location = New System.Drawing.Point(947, 1359)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(250, 20)
        Me.Panel4.Location = New System.Drawing.Point(147, 1386)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(250, 20)
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(412, 1389)
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "TOTAL GERAL"
        Me.TXT_TOTAL_GERAL.Location = New System.Drawing.Point(547, 1386)
        Me.TXT_TOTAL_GERAL.Name = "TXT_TOTAL_GERAL"
        Me.TXT_TOTAL_GERAL.Size = New System.Drawing.Size(250, 20)
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(812, 1389)
        Me.Label41.Name = "Label41"
        Me.Label41.Text = "DESCONTO"
        Me.TXT_DESCONTO.Location = New System.Drawing.Point(947, 1386)
        Me.TXT_DESCONTO.Name = "TXT_DESCONTO"
        Me.TXT_DESCONTO.Size = New System.Drawing.Size(250, 20)
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(12, 1416)
        Me.Label54.Name = "Label54"
        Me.Label54.Text = "SUBTOTAL GERAL"
        Me.TXT_SUBTOTAL_GERAL.Location = New System.Drawing.Point(147, 1413)
        Me.TXT_SUBTOTAL_GERAL.Name = "TXT_SUBTOTAL_GERAL"
        Me.TXT_SUBTOTAL_GERAL.Size = New System.Drawing.Size(250, 20)
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(412, 1416)
        Me.Label56.Name = "Label56"
        Me.Label56.Text = "PRIMEIRA PARCELA"
        Me.TXT_PRIMEIRA_PARCELA.Location = New System.Drawing.Point(547, 1413)
        Me.TXT_PRIMEIRA_PARCELA.Name = "TXT_PRIMEIRA_PARCELA"
        Me.TXT_PRIMEIRA_PARCELA.Size = New System.Drawing.Size(250, 20)
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(812, 1416)
        Me.Label55.Name = "Label55"
        Me.Label55.Text = "QUANTIDADE PARCELA"
        Me.TXT_QUANTIDADE_PARCELA.Location = New System.Drawing.Point(947, 1413)
        Me.TXT_QUANTIDADE_PARCELA.Name = "TXT_QUANTIDADE_PARCELA"
        Me.TXT_QUANTIDADE_PARCELA.Size = New System.Drawing.Size(250, 20)
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(12, 1443)
        Me.Label57.Name = "Label57"
        Me.Label57.Text = "COEFICIENTE"
        Me.TXT_COEFICIENTE.Location = New System.Drawing.Point(147, 1440)
        Me.TXT_COEFICIENTE.Name = "TXT_COEFICIENTE"
        Me.TXT_COEFICIENTE.Size = New System.Drawing.Size(250, 20)
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(412, 1443)
        Me.Label58.Name = "Label58"
        Me.Label58.Text = "VALOR FINANCIAR"
        Me.TXT_VALOR_FINANCIAR.Location = New System.Drawing.Point(547, 1440)
        Me.TXT_VALOR_FINANCIAR.Name = "TXT_VALOR_FINANCIAR"
        Me.TXT_VALOR_FINANCIAR.Size = New System.Drawing.Size(250, 20)
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(812, 1443)
        Me.Label59.Name = "Label59"
        Me.Label59.Text = "VALOR ENTRADA"
        Me.TXT_VALOR_ENTRADA.Location = New System.Drawing.Point(947, 1440)
        Me.TXT_VALOR_ENTRADA.Name = "TXT_VALOR_ENTRADA"
        Me.TXT_VALOR_ENTRADA.Size = New System.Drawing.Size(250, 20)
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(12, 1470)
        Me.Label67.Name = "Label67"
        Me.Label67.Text = "NOME CONDICAO PAGAMENTO"
        Me.CMB_NOME_CONDICAO_PAGAMENTO.Location = New System.Drawing.Point(147, 1467)
        Me.CMB_NOME_CONDICAO_PAGAMENTO.Name = "CMB_NOME_CONDICAO_PAGAMENTO"
        Me.CMB_NOME_CONDICAO_PAGAMENTO.Size = New System.Drawing.Size(250, 21)
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(412, 1470)
        Me.Label66.Name = "Label66"
        Me.Label66.Text = "NOME FINANCEIRA"
        Me.CMB_NOME_FINANCEIRA.Location = New System.Drawing.Point(547, 1467)
        Me.CMB_NOME_FINANCEIRA.Name = "CMB_NOME_FINANCEIRA"
        Me.CMB_NOME_FINANCEIRA.Size = New System.Drawing.Size(250, 21)
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(812, 1470)
        Me.Label65.Name = "Label65"
        Me.Label65.Text = "NOME FORMA PAGAMENTO"
        Me.CMB_NOME_FORMA_PAGAMENTO.Location = New System.Drawing.Point(947, 1467)
        Me.CMB_NOME_FORMA_PAGAMENTO.Name = "CMB_NOME_FORMA_PAGAMENTO"
        Me.CMB_NOME_FORMA_PAGAMENTO.Size = New System.Drawing.Size(250, 21)
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(12, 1497)
        Me.Label64.Name = "Label64"
        Me.Label64.Text = "ID CONDICAO PAGAMENTO"
        Me.TXT_ID_CONDICAO_PAGAMENTO.Location = New System.Drawing.Point(147, 1494)
        Me.TXT_ID_CONDICAO_PAGAMENTO.Name = "TXT_ID_CONDICAO_PAGAMENTO"
        Me.TXT_ID_CONDICAO_PAGAMENTO.Size = New System.Drawing.Size(250, 20)
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(412, 1497)
        Me.Label63.Name = "Label63"
        Me.Label63.Text = "ID FINANCEIRA"
        Me.TXT_ID_FINANCEIRA.Location = New System.Drawing.Point(547, 1494)
        Me.TXT_ID_FINANCEIRA.Name = "TXT_ID_FINANCEIRA"
        Me.TXT_ID_FINANCEIRA.Size = New System.Drawing.Size(250, 20)
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(812, 1497)
        Me.Label62.Name = "Label62"
        Me.Label62.Text = "ID FORMA PAGAMENTO"
        Me.TXT_ID_FORMA_PAGAMENTO.Location = New System.Drawing.Point(947, 1494)
        Me.TXT_ID_FORMA_PAGAMENTO.Name = "TXT_ID_FORMA_PAGAMENTO"
        Me.TXT_ID_FORMA_PAGAMENTO.Size = New System.Drawing.Size(250, 20)
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(12, 1524)
        Me.Label61.Name = "Label61"
        Me.Label61.Text = "ID ORCAMENTO"
        Me.TXT_ID_ORCAMENTO.Location = New System.Drawing.Point(147, 1521)
        Me.TXT_ID_ORCAMENTO.Name = "TXT_ID_ORCAMENTO"
        Me.TXT_ID_ORCAMENTO.Size = New System.Drawing.Size(250, 20)
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(412, 1524)
        Me.Label60.Name = "Label60"
        Me.Label60.Text = "VALOR PARCELA"
        Me.TXT_VALOR_PARCELA.Location = New System.Drawing.Point(547, 1521)
        Me.TXT_VALOR_PARCELA.Name = "TXT_VALOR_PARCELA"
        Me.TXT_VALOR_PARCELA.Size = New System.Drawing.Size(250, 20)
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(812, 1524)
        Me.Label70.Name = "Label70"
        Me.Label70.Text = "DIA VENCIMENTO"
        Me.TXT_DIA_VENCIMENTO.Location = New System.Drawing.Point(947, 1521)
        Me.TXT_DIA_VENCIMENTO.Name = "TXT_DIA_VENCIMENTO"
        Me.TXT_DIA_VENCIMENTO.Size = New System.Drawing.Size(250, 20)
        Me.BT_SALVAR.Location = New System.Drawing.Point(147, 1548)
        Me.BT_SALVAR.Name = "BT_SALVAR"
        Me.BT_SALVAR.Size = New System.Drawing.Size(250, 23)
        Me.BT_SALVAR.Text = "SALVAR"
        Me.BT_LIMPAR.Location = New System.Drawing.Point(547, 1548)
        Me.BT_LIMPAR.Name = "BT_LIMPAR"
        Me.BT_LIMPAR.Size = New System.Drawing.Size(250, 23)
        Me.BT_LIMPAR.Text = "LIMPAR"
        Me.BT_PESQUISA_PRODUTO.Location = New System.Drawing.Point(947, 1548)
        Me.BT_PESQUISA_PRODUTO.Name = "BT_PESQUISA_PRODUTO"
        Me.BT_PESQUISA_PRODUTO.Size = New System.Drawing.Size(250, 23)
        Me.BT_PESQUISA_PRODUTO.Text = "PESQUISA PRODUTO"
        Me.BT_IMPRIMIR.Location = New System.Drawing.Point(147, 1575)
        Me.BT_IMPRIMIR.Name = "BT_IMPRIMIR"
        Me.BT_IMPRIMIR.Size = New System.Drawing.Size(250, 23)
        Me.BT_IMPRIMIR.Text = "IMPRIMIR"
        Me.BT_RECIBO.Location = New System.Drawing.Point(547, 1575)
        Me.BT_RECIBO.Name = "BT_RECIBO"
        Me.BT_RECIBO.Size = New System.Drawing.Size(250, 23)
        Me.BT_RECIBO.Text = "RECIBO"
        Me.BT_CARNE.Location = New System.Drawing.Point(947, 1575)
        Me.BT_CARNE.Name = "BT_CARNE"
        Me.BT_CARNE.Size = New System.Drawing.Size(250, 23)
        Me.BT_CARNE.Text = "CARNE"
        Me.BT_SAIR.Location = New System.Drawing.Point(147, 1602)
        Me.BT_SAIR.Name = "BT_SAIR"
        Me.BT_SAIR.Size = New System.Drawing.Size(250, 23)
        Me.BT_SAIR.Text = "SAIR"
        Me.Panel5.Location = New System.Drawing.Point(547, 1602)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(250, 20)
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(812, 1605)
        Me.Label69.Name = "Label69"
        Me.Label69.Text = "NOME CCUSTO"
        Me.CMB_NOME_CCUSTO.Location = New System.Drawing.Point(947, 1602)
        Me.CMB_NOME_CCUSTO.Name = "CMB_NOME_CCUSTO"
        Me.CMB_NOME_CCUSTO.Size = New System.Drawing.Size(250, 21)
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(12, 1632)
        Me.Label68.Name = "Label68"
        Me.Label68.Text = "ID CCUSTO"
        Me.TXT_ID_CCUSTO.Location = New System.Drawing.Point(147, 1629)
        Me.TXT_ID_CCUSTO.Name = "TXT_ID_CCUSTO"
        Me.TXT_ID_CCUSTO.Size = New System.Drawing.Size(250, 20)
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(412, 1632)
        Me.Label72.Name = "Label72"
        Me.Label72.Text = "ENTREGAR EM"
        Me.DT_ENTREGAR_EM.Location = New System.Drawing.Point(547, 1629)
        Me.DT_ENTREGAR_EM.Name = "DT_ENTREGAR_EM"
        Me.DT_ENTREGAR_EM.Size = New System.Drawing.Size(250, 20)
        Me.DT_ENTREGAR_EM.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(812, 1632)
        Me.Label71.Name = "Label71"
        Me.Label71.Text = "INTERVALO"
        Me.TXT_INTERVALO.Location = New System.Drawing.Point(947, 1629)
        Me.TXT_INTERVALO.Name = "TXT_INTERVALO"
        Me.TXT_INTERVALO.Size = New System.Drawing.Size(250, 20)
        Me.bt_promob.Location = New System.Drawing.Point(147, 1656)
        Me.bt_promob.Name = "bt_promob"
        Me.bt_promob.Size = New System.Drawing.Size(250, 23)
        Me.bt_promob.Text = "promob"
        Me.Panel6.Location = New System.Drawing.Point(547, 1656)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(250, 20)
        Me.BT_DESCONTO.Location = New System.Drawing.Point(947, 1656)
        Me.BT_DESCONTO.Name = "BT_DESCONTO"
        Me.BT_DESCONTO.Size = New System.Drawing.Size(250, 23)
        Me.BT_DESCONTO.Text = "DESCONTO"
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(12, 1686)
        Me.Label79.Name = "Label79"
        Me.Label79.Text = "VALOR FINAL FINANCIADO"
        Me.TXT_VALOR_FINAL_FINANCIADO.Location = New System.Drawing.Point(147, 1683)
        Me.TXT_VALOR_FINAL_FINANCIADO.Name = "TXT_VALOR_FINAL_FINANCIADO"
        Me.TXT_VALOR_FINAL_FINANCIADO.Size = New System.Drawing.Size(250, 20)
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(412, 1686)
        Me.Label78.Name = "Label78"
        Me.Label78.Text = "DATA DIA"
        Me.DT_DATA_DIA.Location = New System.Drawing.Point(547, 1683)
        Me.DT_DATA_DIA.Name = "DT_DATA_DIA"
        Me.DT_DATA_DIA.Size = New System.Drawing.Size(250, 20)
        Me.DT_DATA_DIA.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.BT_CONTRATO.Location = New System.Drawing.Point(947, 1683)
        Me.BT_CONTRATO.Name = "BT_CONTRATO"
        Me.BT_CONTRATO.Size = New System.Drawing.Size(250, 23)
        Me.BT_CONTRATO.Text = "CONTRATO"
        Me.BT_ENTREGAR_EM.Location = New System.Drawing.Point(147, 1710)
        Me.BT_ENTREGAR_EM.Name = "BT_ENTREGAR_EM"
        Me.BT_ENTREGAR_EM.Size = New System.Drawing.Size(250, 23)
        Me.BT_ENTREGAR_EM.Text = "ENTREGAR EM"
        Me.Panel7.Location = New System.Drawing.Point(547, 1710)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(250, 20)
        Me.Painel_apuracao.Location = New System.Drawing.Point(947, 1710)
        Me.Painel_apuracao.Name = "Painel_apuracao"
        Me.Painel_apuracao.Size = New System.Drawing.Size(250, 20)
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(12, 1740)
        Me.Label77.Name = "Label77"
        Me.Label77.Text = "vlr montador"
        Me.txt_vlr_montador.Location = New System.Drawing.Point(147, 1737)
        Me.txt_vlr_montador.Name = "txt_vlr_montador"
        Me.txt_vlr_montador.Size = New System.Drawing.Size(250, 20)
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(412, 1740)
        Me.Label76.Name = "Label76"
        Me.Label76.Text = "vlr indicador"
        Me.txt_vlr_indicador.Location = New System.Drawing.Point(547, 1737)
        Me.txt_vlr_indicador.Name = "txt_vlr_indicador"
        Me.txt_vlr_indicador.Size = New System.Drawing.Size(250, 20)
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(812, 1740)
        Me.Label75.Name = "Label75"
        Me.Label75.Text = "vlr vendedor"
        Me.txt_vlr_vendedor.Location = New System.Drawing.Point(947, 1737)
        Me.txt_vlr_vendedor.Name = "txt_vlr_vendedor"
        Me.txt_vlr_vendedor.Size = New System.Drawing.Size(250, 20)
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(12, 1767)
        Me.Label74.Name = "Label74"
        Me.Label74.Text = "vlr outros"
        Me.txt_vlr_outros.Location = New System.Drawing.Point(147, 1764)
        Me.txt_vlr_outros.Name = "txt_vlr_outros"
        Me.txt_vlr_outros.Size = New System.Drawing.Size(250, 20)
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(412, 1767)
        Me.Label73.Name = "Label73"
        Me.Label73.Text = "vlr frete"
        Me.txt_vlr_frete.Location = New System.Drawing.Point(547, 1764)
        Me.txt_vlr_frete.Name = "txt_vlr_frete"
        Me.txt_vlr_frete.Size = New System.Drawing.Size(250, 20)
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(812, 1767)
        Me.Label80.Name = "Label80"
        Me.Label80.Text = "vlr icms"
        Me.txt_vlr_icms.Location = New System.Drawing.Point(947, 1764)
        Me.txt_vlr_icms.Name = "txt_vlr_icms"
        Me.txt_vlr_icms.Size = New System.Drawing.Size(250, 20)
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(12, 1794)
        Me.Label81.Name = "Label81"
        Me.Label81.Text = "mg pb"
        Me.txt_mg_pb.Location = New System.Drawing.Point(147, 1791)
        Me.txt_mg_pb.Name = "txt_mg_pb"
        Me.txt_mg_pb.Size = New System.Drawing.Size(250, 20)
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(412, 1794)
        Me.Label82.Name = "Label82"
        Me.Label82.Text = "cpromob"
        Me.txt_cpromob.Location = New System.Drawing.Point(547, 1791)
        Me.txt_cpromob.Name = "txt_cpromob"
        Me.txt_cpromob.Size = New System.Drawing.Size(250, 20)
        Me.Panel8.Location = New System.Drawing.Point(947, 1791)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(250, 20)
        Me.bt_libera_apuracao.Location = New System.Drawing.Point(147, 1818)
        Me.bt_libera_apuracao.Name = "bt_libera_apuracao"
        Me.bt_libera_apuracao.Size = New System.Drawing.Size(250, 23)
        Me.bt_libera_apuracao.Text = "libera apuracao"
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(412, 1821)
        Me.Label83.Name = "Label83"
        Me.Label83.Text = "libera senha"
        Me.txt_libera_senha.Location = New System.Drawing.Point(547, 1818)
        Me.txt_libera_senha.Name = "txt_libera_senha"
        Me.txt_libera_senha.Size = New System.Drawing.Size(250, 20)
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(812, 1821)
        Me.Label85.Name = "Label85"
        Me.Label85.Text = "libera usuario"
        Me.txt_libera_usuario.Location = New System.Drawing.Point(947, 1818)
        Me.txt_libera_usuario.Name = "txt_libera_usuario"
        Me.txt_libera_usuario.Size = New System.Drawing.Size(250, 20)
        Me.Button2.Location = New System.Drawing.Point(147, 1845)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(250, 23)
        Me.Button2.Text = "Button2"
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(412, 1848)
        Me.Label84.Name = "Label84"
        Me.Label84.Text = "valor lucro"
        Me.txt_valor_lucro.Location = New System.Drawing.Point(547, 1845)
        Me.txt_valor_lucro.Name = "txt_valor_lucro"
        Me.txt_valor_lucro.Size = New System.Drawing.Size(250, 20)
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(812, 1848)
        Me.Label86.Name = "Label86"
        Me.Label86.Text = "custo total pedido"
        Me.txt_custo_total_pedido.Location = New System.Drawing.Point(947, 1845)
        Me.txt_custo_total_pedido.Name = "txt_custo_total_pedido"
        Me.txt_custo_total_pedido.Size = New System.Drawing.Size(250, 20)
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(12, 1875)
        Me.Label87.Name = "Label87"
        Me.Label87.Text = "programacao montagem real"
        Me.txt_programacao_montagem_real.Location = New System.Drawing.Point(147, 1872)
        Me.txt_programacao_montagem_real.Name = "txt_programacao_montagem_real"
        Me.txt_programacao_montagem_real.Size = New System.Drawing.Size(250, 20)
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(412, 1875)
        Me.Label88.Name = "Label88"
        Me.Label88.Text = "chegada mercadoria real"
        Me.txt_chegada_mercadoria_real.Location = New System.Drawing.Point(547, 1872)
        Me.txt_chegada_mercadoria_real.Name = "txt_chegada_mercadoria_real"
        Me.txt_chegada_mercadoria_real.Size = New System.Drawing.Size(250, 20)
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(812, 1875)
        Me.Label90.Name = "Label90"
        Me.Label90.Text = "implantacao pedido real"
        Me.txt_implantacao_pedido_real.Location = New System.Drawing.Point(947, 1872)
        Me.txt_implantacao_pedido_real.Name = "txt_implantacao_pedido_real"
        Me.txt_implantacao_pedido_real.Size = New System.Drawing.Size(250, 20)
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(12, 1902)
        Me.Label91.Name = "Label91"
        Me.Label91.Text = "revisao projeto real"
        Me.txt_revisao_projeto_real.Location = New System.Drawing.Point(147, 1899)
        Me.txt_revisao_projeto_real.Name = "txt_revisao_projeto_real"
        Me.txt_revisao_projeto_real.Size = New System.Drawing.Size(250, 20)
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(412, 1902)
        Me.Label89.Name = "Label89"
        Me.Label89.Text = "liberacao financeira real"
        Me.txt_liberacao_financeira_real.Location = New System.Drawing.Point(547, 1899)
        Me.txt_liberacao_financeira_real.Name = "txt_liberacao_financeira_real"
        Me.txt_liberacao_financeira_real.Size = New System.Drawing.Size(250, 20)
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(812, 1902)
        Me.Label92.Name = "Label92"
        Me.Label92.Text = "conferencia medida real"
        Me.txt_conferencia_medida_real.Location = New System.Drawing.Point(947, 1899)
        Me.txt_conferencia_medida_real.Name = "txt_conferencia_medida_real"
        Me.txt_conferencia_medida_real.Size = New System.Drawing.Size(250, 20)
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(12, 1929)
        Me.Label93.Name = "Label93"
        Me.Label93.Text = "data entrega real"
        Me.txt_data_entrega_real.Location = New System.Drawing.Point(147, 1926)
        Me.txt_data_entrega_real.Name = "txt_data_entrega_real"
        Me.txt_data_entrega_real.Size = New System.Drawing.Size(250, 20)
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(412, 1929)
        Me.Label94.Name = "Label94"
        Me.Label94.Text = "programacao montagem prev"
        Me.txt_programacao_montagem_prev.Location = New System.Drawing.Point(547, 1926)
        Me.txt_programacao_montagem_prev.Name = "txt_programacao_montagem_prev"
        Me.txt_programacao_montagem_prev.Size = New System.Drawing.Size(250, 20)
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(812, 1929)
        Me.Label95.Name = "Label95"
        Me.Label95.Text = "programacao entrega prev"
        Me.txt_programacao_entrega_prev.Location = New System.Drawing.Point(947, 1926)
        Me.txt_programacao_entrega_prev.Name = "txt_programacao_entrega_prev"
        Me.txt_programacao_entrega_prev.Size = New System.Drawing.Size(250, 20)
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(12, 1956)
        Me.Label96.Name = "Label96"
        Me.Label96.Text = "implantacao pedido prev"
        Me.txt_implantacao_pedido_prev.Location = New System.Drawing.Point(147, 1953)
        Me.txt_implantacao_pedido_prev.Name = "txt_implantacao_pedido_prev"
        Me.txt_implantacao_pedido_prev.Size = New System.Drawing.Size(250, 20)
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(412, 1956)
        Me.Label97.Name = "Label97"
        Me.Label97.Text = "revisao projeto prev"
        Me.txt_revisao_projeto_prev.Location = New System.Drawing.Point(547, 1953)
        Me.txt_revisao_projeto_prev.Name = "txt_revisao_projeto_prev"
        Me.txt_revisao_projeto_prev.Size = New System.Drawing.Size(250, 20)
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(812, 1956)
        Me.Label98.Name = "Label98"
        Me.Label98.Text = "liberacao financeira prev"
        Me.txt_liberacao_financeira_prev.Location = New System.Drawing.Point(947, 1953)
        Me.txt_liberacao_financeira_prev.Name = "txt_liberacao_financeira_prev"
        Me.txt_liberacao_financeira_prev.Size = New System.Drawing.Size(250, 20)
        Me.txt_conferencia_medida_prev.Location = New System.Drawing.Point(147, 1980)
        Me.txt_conferencia_medida_prev.Name = "txt_conferencia_medida_prev"
        Me.txt_conferencia_medida_prev.Size = New System.Drawing.Size(250, 20)
        Me.txt_entrega_inicial_prev.Location = New System.Drawing.Point(547, 1980)
        Me.txt_entrega_inicial_prev.Name = "txt_entrega_inicial_prev"
        Me.txt_entrega_inicial_prev.Size = New System.Drawing.Size(250, 20)
        Me.GroupBox1.Location = New System.Drawing.Point(947, 1980)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(250, 20)
        Me.GroupBox1.Text = "GroupBox1"
        Me.TXT_DESCONTO_GERAL_1.Location = New System.Drawing.Point(147, 2007)
        Me.TXT_DESCONTO_GERAL_1.Name = "TXT_DESCONTO_GERAL_1"
        Me.TXT_DESCONTO_GERAL_1.Size = New System.Drawing.Size(250, 20)
        Me.Panel9.Location = New System.Drawing.Point(547, 2007)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(250, 20)
        Me.GroupBox2.Location = New System.Drawing.Point(947, 2007)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(250, 20)
        Me.GroupBox2.Text = "GroupBox2"
        Me.txt_desconto_gerente.Location = New System.Drawing.Point(147, 2034)
        Me.txt_desconto_gerente.Name = "txt_desconto_gerente"
        Me.txt_desconto_gerente.Size = New System.Drawing.Size(250, 20)
        Me.Button1.Location = New System.Drawing.Point(547, 2034)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(250, 23)
        Me.Button1.Text = "Button1"
        Me.Panel10.Location = New System.Drawing.Point(947, 2034)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(250, 20)
        Me.Button3.Location = New System.Drawing.Point(147, 2061)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(250, 23)
        Me.Button3.Text = "Button3"
        Me.txt_comentario_venda.Location = New System.Drawing.Point(547, 2061)
        Me.txt_comentario_venda.Name = "txt_comentario_venda"
        Me.txt_comentario_venda.Size = New System.Drawing.Size(250, 20)
        Me.cmb_familia.Location = New System.Drawing.Point(947, 2061)
        Me.cmb_familia.Name = "cmb_familia"
        Me.cmb_familia.Size = New System.Drawing.Size(250, 21)
        Me.txt_id_familia.Location = New System.Drawing.Point(147, 2088)
        Me.txt_id_familia.Name = "txt_id_familia"
        Me.txt_id_familia.Size = New System.Drawing.Size(250, 20)
        Me.lst_referencia.Location = New System.Drawing.Point(547, 2088)
        Me.lst_referencia.Name = "lst_referencia"
        Me.lst_referencia.Size = New System.Drawing.Size(250, 20)
        Me.TXT_ENDERECO_ENTREGA.Location = New System.Drawing.Point(947, 2088)
        Me.TXT_ENDERECO_ENTREGA.Name = "TXT_ENDERECO_ENTREGA"
        Me.TXT_ENDERECO_ENTREGA.Size = New System.Drawing.Size(250, 20)
        Me.bt_pesq_orcamento.Location = New System.Drawing.Point(147, 2115)
        Me.bt_pesq_orcamento.Name = "bt_pesq_orcamento"
        Me.bt_pesq_orcamento.Size = New System.Drawing.Size(250, 23)
        Me.bt_pesq_orcamento.Text = "pesq orcamento"
        Me.bt_pesq_atendimento.Location = New System.Drawing.Point(547, 2115)
        Me.bt_pesq_atendimento.Name = "bt_pesq_atendimento"
        Me.bt_pesq_atendimento.Size = New System.Drawing.Size(250, 23)
        Me.bt_pesq_atendimento.Text = "pesq atendimento"
        Me.bt_pesq_venda.Location = New System.Drawing.Point(947, 2115)
        Me.bt_pesq_venda.Name = "bt_pesq_venda"
        Me.bt_pesq_venda.Size = New System.Drawing.Size(250, 23)
        Me.bt_pesq_venda.Text = "pesq venda"
        Me.txt_observacao.Location = New System.Drawing.Point(147, 2142)
        Me.txt_observacao.Name = "txt_observacao"
        Me.txt_observacao.Size = New System.Drawing.Size(250, 20)
        Me.Button5.Location = New System.Drawing.Point(547, 2142)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(250, 23)
        Me.Button5.Text = "Button5"
        Me.txt_cep_rua.Location = New System.Drawing.Point(947, 2142)
        Me.txt_cep_rua.Name = "txt_cep_rua"
        Me.txt_cep_rua.Size = New System.Drawing.Size(250, 20)
        Me.cmb_perdido.Location = New System.Drawing.Point(147, 2169)
        Me.cmb_perdido.Name = "cmb_perdido"
        Me.cmb_perdido.Size = New System.Drawing.Size(250, 21)
        Me.Button4.Location = New System.Drawing.Point(547, 2169)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(250, 23)
        Me.Button4.Text = "Button4"
        Me.cmb_captador.Location = New System.Drawing.Point(947, 2169)
        Me.cmb_captador.Name = "cmb_captador"
        Me.cmb_captador.Size = New System.Drawing.Size(250, 21)
        Me.txt_id_captador.Location = New System.Drawing.Point(147, 2196)
        Me.txt_id_captador.Name = "txt_id_captador"
        Me.txt_id_captador.Size = New System.Drawing.Size(250, 20)
        Me.GroupBox3.Location = New System.Drawing.Point(547, 2196)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(250, 20)
        Me.GroupBox3.Text = "GroupBox3"
        Me.Panel11.Location = New System.Drawing.Point(947, 2196)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(250, 20)
        Me.txt_conta_corrente.Location = New System.Drawing.Point(147, 2223)
        Me.txt_conta_corrente.Name = "txt_conta_corrente"
        Me.txt_conta_corrente.Size = New System.Drawing.Size(250, 20)
        Me.txt_cheque_inicial.Location = New System.Drawing.Point(547, 2223)
        Me.txt_cheque_inicial.Name = "txt_cheque_inicial"
        Me.txt_cheque_inicial.Size = New System.Drawing.Size(250, 20)
        Me.txt_agencia.Location = New System.Drawing.Point(947, 2223)
        Me.txt_agencia.Name = "txt_agencia"
        Me.txt_agencia.Size = New System.Drawing.Size(250, 20)
        Me.txt_banco.Location = New System.Drawing.Point(147, 2250)
        Me.txt_banco.Name = "txt_banco"
        Me.txt_banco.Size = New System.Drawing.Size(250, 20)
        Me.Button6.Location = New System.Drawing.Point(547, 2250)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(250, 23)
        Me.Button6.Text = "Button6"
        Me.cmb_nome_indicador.Location = New System.Drawing.Point(947, 2250)
        Me.cmb_nome_indicador.Name = "cmb_nome_indicador"
        Me.cmb_nome_indicador.Size = New System.Drawing.Size(250, 21)
        Me.txt_idcod_indicador.Location = New System.Drawing.Point(147, 2277)
        Me.txt_idcod_indicador.Name = "txt_idcod_indicador"
        Me.txt_idcod_indicador.Size = New System.Drawing.Size(250, 20)
        Me.txt_idvenda_indicador.Location = New System.Drawing.Point(547, 2277)
        Me.txt_idvenda_indicador.Name = "txt_idvenda_indicador"
        Me.txt_idvenda_indicador.Size = New System.Drawing.Size(250, 20)
        Me.txt_valor_orcamento.Location = New System.Drawing.Point(947, 2277)
        Me.txt_valor_orcamento.Name = "txt_valor_orcamento"
        Me.txt_valor_orcamento.Size = New System.Drawing.Size(250, 20)
        Me.txt_hora_apresentacao.Location = New System.Drawing.Point(147, 2304)
        Me.txt_hora_apresentacao.Name = "txt_hora_apresentacao"
        Me.txt_hora_apresentacao.Size = New System.Drawing.Size(250, 21)
        Me.txt_hora_medicao.Location = New System.Drawing.Point(547, 2304)
        Me.txt_hora_medicao.Name = "txt_hora_medicao"
        Me.txt_hora_medicao.Size = New System.Drawing.Size(250, 21)
        Me.cmb_concorrente_3.Location = New System.Drawing.Point(947, 2304)
        Me.cmb_concorrente_3.Name = "cmb_concorrente_3"
        Me.cmb_concorrente_3.Size = New System.Drawing.Size(250, 21)
        Me.cmb_concorrente_2.Location = New System.Drawing.Point(147, 2331)
        Me.cmb_concorrente_2.Name = "cmb_concorrente_2"
        Me.cmb_concorrente_2.Size = New System.Drawing.Size(250, 21)
        Me.cmb_concorrente_1.Location = New System.Drawing.Point(547, 2331)
        Me.cmb_concorrente_1.Name = "cmb_concorrente_1"
        Me.cmb_concorrente_1.Size = New System.Drawing.Size(250, 21)
        Me.lbl_valor_liquido_venda.Location = New System.Drawing.Point(947, 2331)
        Me.lbl_valor_liquido_venda.Name = "lbl_valor_liquido_venda"
        Me.lbl_valor_liquido_venda.AutoSize = True
        Me.txt_excecao.Location = New System.Drawing.Point(147, 2358)
        Me.txt_excecao.Name = "txt_excecao"
        Me.txt_excecao.Size = New System.Drawing.Size(250, 20)
        Me.txt_venda_relacionada.Location = New System.Drawing.Point(547, 2358)
        Me.txt_venda_relacionada.Name = "txt_venda_relacionada"
        Me.txt_venda_relacionada.Size = New System.Drawing.Size(250, 20)
        Me.Button7.Location = New System.Drawing.Point(947, 2358)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(250, 23)
        Me.Button7.Text = "Button7"
        Me.Lbl_Nome_Do_Computador.Location = New System.Drawing.Point(147, 2385)
        Me.Lbl_Nome_Do_Computador.Name = "Lbl_Nome_Do_Computador"
        Me.Lbl_Nome_Do_Computador.AutoSize = True
        Me.cmb_tipo_madeira.Location = New System.Drawing.Point(547, 2385)
        Me.cmb_tipo_madeira.Name = "cmb_tipo_madeira"
        Me.cmb_tipo_madeira.Size = New System.Drawing.Size(250, 21)
        Me.Button8.Location = New System.Drawing.Point(947, 2385)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(250, 23)
        Me.Button8.Text = "Button8"
        Me.cmb_emitir_boleto.Location = New System.Drawing.Point(147, 2412)
        Me.cmb_emitir_boleto.Name = "cmb_emitir_boleto"
        Me.cmb_emitir_boleto.Size = New System.Drawing.Size(250, 21)
        '
        'frm_cad_vender
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1212, 700)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.DBG_PRODUTOS)
        Me.Controls.Add(Me.DBG_VENCIMENTOS)
        Me.Controls.Add(Me.dbg_comentario_venda)
        Me.Controls.Add(Me.dbg_montagem)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CMB_STATUS)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TXT_ID_VENDA)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TXT_ID_ATENDIMENTO)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DT_HORA_EMISSAO)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DT_DATA_EMISSAO)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CMB_NOME_VENDEDOR)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TXT_ID_VENDEDOR)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.BT_CADASTRAR_CLIENTE)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.CMB_NOME_CLIENTE)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TXT_ID_CLIENTE)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TXT_PONTO_REFERENCIA)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TXT_COMPLEMENTO)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TXT_BAIRRO)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TXT_NUMERO_ENDERECO)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TXT_ENDERECO)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.CMB_UF)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.CMB_OPERADORA_02)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TXT_CELULAR_02)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.CMB_OPERADORA_01)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.TXT_CELULAR_01)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.TXT_TELEFONE_02)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.TXT_TELEFONE_01)
        Me.Controls.Add(Me.BT_ENVIAR_EMAIL)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TXT_EMAIL)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.TXT_ID_CIDADE)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TXT_ID_UF)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.CMB_CIDADE)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.CMB_MARKETING)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.TXT_AMBIENTES)
        Me.Controls.Add(Me.BT_CADASTRAR_PERDIDO)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.TXT_PERDIDO)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.TXT_CONCORRENTES)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.TXT_PERSPECTIVA_VENDA)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.CMB_MOTIVACAO_CLIENTE)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.CMB_PERFIL_CLIENTE)
        Me.Controls.Add(Me.BT_CADASTRAR_CONDOMINIO)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.CMB_NOME_CONDOMINIO)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.TXT_ID_CONDOMINIO)
        Me.Controls.Add(Me.BT_CADASTRAR_ARQUITETO)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.CMB_NOME_ARQUITETO)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.TXT_ID_ARQUITETO)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.TXT_TELEFONE_CONTATO)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.TXT_CONTATO)
        Me.Controls.Add(Me.BT_ACOMPANHAMENTO)
        Me.Controls.Add(Me.BT_CHECK_LIST_COZINHA)
        Me.Controls.Add(Me.BT_CHECK_LIST_DORMITORIO)
        Me.Controls.Add(Me.BT_CHECK_LIST_HOME)
        Me.Controls.Add(Me.BT_CHECK_LIST_BANHEIRO)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.CMB_TIPO_PROJETO)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.DT_DATA_FECHAMENTO)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.DT_DATA_APRESENTACAO)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.DT_DATA_MEDICAO)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.TXT_REFERENCIA)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.TXT_DIGITADO_POR)
        Me.Controls.Add(Me.BT_CADASTRAR_PRODUTO)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.TXT_DESCRICAO_PRODUTO)
        Me.Controls.Add(Me.TXT_IMPORTAR_XML)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.TXT_VALOR_TOTAL)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.TXT_VALOR_UNITARIO)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.TXT_QUANTIDADE)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.TXT_UM)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.CMB_NOME_PRODUTO)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.TXT_ID_PRODUTO)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.TXT_TOTAL_GERAL)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.TXT_DESCONTO)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.TXT_SUBTOTAL_GERAL)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.TXT_PRIMEIRA_PARCELA)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.TXT_QUANTIDADE_PARCELA)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.TXT_COEFICIENTE)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.TXT_VALOR_FINANCIAR)
        Me.Controls.Add(Me.Label59)
        Me.Controls.Add(Me.TXT_VALOR_ENTRADA)
        Me.Controls.Add(Me.Label67)
        Me.Controls.Add(Me.CMB_NOME_CONDICAO_PAGAMENTO)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.CMB_NOME_FINANCEIRA)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.CMB_NOME_FORMA_PAGAMENTO)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.TXT_ID_CONDICAO_PAGAMENTO)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.TXT_ID_FINANCEIRA)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.TXT_ID_FORMA_PAGAMENTO)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.TXT_ID_ORCAMENTO)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.TXT_VALOR_PARCELA)
        Me.Controls.Add(Me.Label70)
        Me.Controls.Add(Me.TXT_DIA_VENCIMENTO)
        Me.Controls.Add(Me.BT_SALVAR)
        Me.Controls.Add(Me.BT_LIMPAR)
        Me.Controls.Add(Me.BT_PESQUISA_PRODUTO)
        Me.Controls.Add(Me.BT_IMPRIMIR)
        Me.Controls.Add(Me.BT_RECIBO)
        Me.Controls.Add(Me.BT_CARNE)
        Me.Controls.Add(Me.BT_SAIR)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Label69)
        Me.Controls.Add(Me.CMB_NOME_CCUSTO)
        Me.Controls.Add(Me.Label68)
        Me.Controls.Add(Me.TXT_ID_CCUSTO)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.DT_ENTREGAR_EM)
        Me.Controls.Add(Me.Label71)
        Me.Controls.Add(Me.TXT_INTERVALO)
        Me.Controls.Add(Me.bt_promob)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.BT_DESCONTO)
        Me.Controls.Add(Me.Label79)
        Me.Controls.Add(Me.TXT_VALOR_FINAL_FINANCIADO)
        Me.Controls.Add(Me.Label78)
        Me.Controls.Add(Me.DT_DATA_DIA)
        Me.Controls.Add(Me.BT_CONTRATO)
        Me.Controls.Add(Me.BT_ENTREGAR_EM)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Painel_apuracao)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.txt_vlr_montador)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.txt_vlr_indicador)
        Me.Controls.Add(Me.Label75)
        Me.Controls.Add(Me.txt_vlr_vendedor)
        Me.Controls.Add(Me.Label74)
        Me.Controls.Add(Me.txt_vlr_outros)
        Me.Controls.Add(Me.Label73)
        Me.Controls.Add(Me.txt_vlr_frete)
        Me.Controls.Add(Me.Label80)
        Me.Controls.Add(Me.txt_vlr_icms)
        Me.Controls.Add(Me.Label81)
        Me.Controls.Add(Me.txt_mg_pb)
        Me.Controls.Add(Me.Label82)
        Me.Controls.Add(Me.txt_cpromob)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.bt_libera_apuracao)
        Me.Controls.Add(Me.Label83)
        Me.Controls.Add(Me.txt_libera_senha)
        Me.Controls.Add(Me.Label85)
        Me.Controls.Add(Me.txt_libera_usuario)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label84)
        Me.Controls.Add(Me.txt_valor_lucro)
        Me.Controls.Add(Me.Label86)
        Me.Controls.Add(Me.txt_custo_total_pedido)
        Me.Controls.Add(Me.Label87)
        Me.Controls.Add(Me.txt_programacao_montagem_real)
        Me.Controls.Add(Me.Label88)
        Me.Controls.Add(Me.txt_chegada_mercadoria_real)
        Me.Controls.Add(Me.Label90)
        Me.Controls.Add(Me.txt_implantacao_pedido_real)
        Me.Controls.Add(Me.Label91)
        Me.Controls.Add(Me.txt_revisao_projeto_real)
        Me.Controls.Add(Me.Label89)
        Me.Controls.Add(Me.txt_liberacao_financeira_real)
        Me.Controls.Add(Me.Label92)
        Me.Controls.Add(Me.txt_conferencia_medida_real)
        Me.Controls.Add(Me.Label93)
        Me.Controls.Add(Me.txt_data_entrega_real)
        Me.Controls.Add(Me.Label94)
        Me.Controls.Add(Me.txt_programacao_montagem_prev)
        Me.Controls.Add(Me.Label95)
        Me.Controls.Add(Me.txt_programacao_entrega_prev)
        Me.Controls.Add(Me.Label96)
        Me.Controls.Add(Me.txt_implantacao_pedido_prev)
        Me.Controls.Add(Me.Label97)
        Me.Controls.Add(Me.txt_revisao_projeto_prev)
        Me.Controls.Add(Me.Label98)
        Me.Controls.Add(Me.txt_liberacao_financeira_prev)
        Me.Controls.Add(Me.txt_conferencia_medida_prev)
        Me.Controls.Add(Me.txt_entrega_inicial_prev)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TXT_DESCONTO_GERAL_1)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.txt_desconto_gerente)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.txt_comentario_venda)
        Me.Controls.Add(Me.cmb_familia)
        Me.Controls.Add(Me.txt_id_familia)
        Me.Controls.Add(Me.lst_referencia)
        Me.Controls.Add(Me.TXT_ENDERECO_ENTREGA)
        Me.Controls.Add(Me.bt_pesq_orcamento)
        Me.Controls.Add(Me.bt_pesq_atendimento)
        Me.Controls.Add(Me.bt_pesq_venda)
        Me.Controls.Add(Me.txt_observacao)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.txt_cep_rua)
        Me.Controls.Add(Me.cmb_perdido)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.cmb_captador)
        Me.Controls.Add(Me.txt_id_captador)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.txt_conta_corrente)
        Me.Controls.Add(Me.txt_cheque_inicial)
        Me.Controls.Add(Me.txt_agencia)
        Me.Controls.Add(Me.txt_banco)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.cmb_nome_indicador)
        Me.Controls.Add(Me.txt_idcod_indicador)
        Me.Controls.Add(Me.txt_idvenda_indicador)
        Me.Controls.Add(Me.txt_valor_orcamento)
        Me.Controls.Add(Me.txt_hora_apresentacao)
        Me.Controls.Add(Me.txt_hora_medicao)
        Me.Controls.Add(Me.cmb_concorrente_3)
        Me.Controls.Add(Me.cmb_concorrente_2)
        Me.Controls.Add(Me.cmb_concorrente_1)
        Me.Controls.Add(Me.lbl_valor_liquido_venda)
        Me.Controls.Add(Me.txt_excecao)
        Me.Controls.Add(Me.txt_venda_relacionada)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Lbl_Nome_Do_Computador)
        Me.Controls.Add(Me.cmb_tipo_madeira)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.cmb_emitir_boleto)
        Me.KeyPreview = True
        Me.Name = "frm_cad_vender"
        Me.Text = "Cadastro de Venda"
        CType(Me.DBG_VENCIMENTOS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_comentario_venda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_montagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBG_PRODUTOS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CMB_STATUS As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TXT_ID_VENDA As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TXT_ID_ATENDIMENTO As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DT_HORA_EMISSAO As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DT_DATA_EMISSAO As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CMB_NOME_VENDEDOR As System.Windows.Forms.ComboBox
    Friend WithEvents TXT_ID_VENDEDOR As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BT_CADASTRAR_CLIENTE As System.Windows.Forms.Button
    Friend WithEvents CMB_NOME_CLIENTE As System.Windows.Forms.ComboBox
    Friend WithEvents TXT_ID_CLIENTE As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TXT_PONTO_REFERENCIA As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TXT_COMPLEMENTO As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TXT_BAIRRO As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TXT_NUMERO_ENDERECO As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TXT_ENDERECO As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CMB_UF As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CMB_OPERADORA_02 As System.Windows.Forms.ComboBox
    Friend WithEvents TXT_CELULAR_02 As System.Windows.Forms.TextBox
    Friend WithEvents CMB_OPERADORA_01 As System.Windows.Forms.ComboBox
    Friend WithEvents TXT_CELULAR_01 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TXT_TELEFONE_02 As System.Windows.Forms.TextBox
    Friend WithEvents TXT_TELEFONE_01 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents BT_ENVIAR_EMAIL As System.Windows.Forms.Button
    Friend WithEvents TXT_EMAIL As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TXT_ID_CIDADE As System.Windows.Forms.TextBox
    Friend WithEvents TXT_ID_UF As System.Windows.Forms.TextBox
    Friend WithEvents CMB_CIDADE As System.Windows.Forms.ComboBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents CMB_MARKETING As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TXT_AMBIENTES As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents BT_CADASTRAR_PERDIDO As System.Windows.Forms.Button
    Friend WithEvents TXT_PERDIDO As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TXT_CONCORRENTES As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TXT_PERSPECTIVA_VENDA As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents CMB_MOTIVACAO_CLIENTE As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents CMB_PERFIL_CLIENTE As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents BT_CADASTRAR_CONDOMINIO As System.Windows.Forms.Button
    Friend WithEvents CMB_NOME_CONDOMINIO As System.Windows.Forms.ComboBox
    Friend WithEvents TXT_ID_CONDOMINIO As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents BT_CADASTRAR_ARQUITETO As System.Windows.Forms.Button
    Friend WithEvents CMB_NOME_ARQUITETO As System.Windows.Forms.ComboBox
    Friend WithEvents TXT_ID_ARQUITETO As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TXT_TELEFONE_CONTATO As System.Windows.Forms.TextBox
    Friend WithEvents TXT_CONTATO As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents BT_ACOMPANHAMENTO As System.Windows.Forms.Button
    Friend WithEvents BT_CHECK_LIST_COZINHA As System.Windows.Forms.Button
    Friend WithEvents BT_CHECK_LIST_DORMITORIO As System.Windows.Forms.Button
    Friend WithEvents BT_CHECK_LIST_HOME As System.Windows.Forms.Button
    Friend WithEvents BT_CHECK_LIST_BANHEIRO As System.Windows.Forms.Button
    Friend WithEvents CMB_TIPO_PROJETO As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents DT_DATA_FECHAMENTO As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents DT_DATA_APRESENTACAO As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents DT_DATA_MEDICAO As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TXT_REFERENCIA As System.Windows.Forms.TextBox
    Friend WithEvents TXT_DIGITADO_POR As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents DBG_PRODUTOS As System.Windows.Forms.DataGridView
    Friend WithEvents BT_CADASTRAR_PRODUTO As System.Windows.Forms.Button
    Friend WithEvents TXT_DESCRICAO_PRODUTO As System.Windows.Forms.TextBox
    Friend WithEvents TXT_IMPORTAR_XML As System.Windows.Forms.Button
    Friend WithEvents TXT_VALOR_TOTAL As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TXT_VALOR_UNITARIO As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TXT_QUANTIDADE As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TXT_UM As System.Windows.Forms.TextBox
    Friend WithEvents CMB_NOME_PRODUTO As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TXT_ID_PRODUTO As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents TXT_TOTAL_GERAL As System.Windows.Forms.TextBox
    Friend WithEvents TXT_DESCONTO As System.Windows.Forms.TextBox
    Friend WithEvents TXT_SUBTOTAL_GERAL As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents TXT_PRIMEIRA_PARCELA As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents TXT_QUANTIDADE_PARCELA As System.Windows.Forms.TextBox
    Friend WithEvents TXT_COEFICIENTE As System.Windows.Forms.TextBox
    Friend WithEvents TXT_VALOR_FINANCIAR As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TXT_VALOR_ENTRADA As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents CMB_NOME_CONDICAO_PAGAMENTO As System.Windows.Forms.ComboBox
    Friend WithEvents CMB_NOME_FINANCEIRA As System.Windows.Forms.ComboBox
    Friend WithEvents CMB_NOME_FORMA_PAGAMENTO As System.Windows.Forms.ComboBox
    Friend WithEvents TXT_ID_CONDICAO_PAGAMENTO As System.Windows.Forms.TextBox
    Friend WithEvents TXT_ID_FINANCEIRA As System.Windows.Forms.TextBox
    Friend WithEvents TXT_ID_FORMA_PAGAMENTO As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents TXT_ID_ORCAMENTO As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents DBG_VENCIMENTOS As System.Windows.Forms.DataGridView
    Friend WithEvents TXT_VALOR_PARCELA As System.Windows.Forms.TextBox
    Friend WithEvents TXT_DIA_VENCIMENTO As System.Windows.Forms.TextBox
    Friend WithEvents BT_SALVAR As System.Windows.Forms.Button
    Friend WithEvents BT_LIMPAR As System.Windows.Forms.Button
    Friend WithEvents BT_PESQUISA_PRODUTO As System.Windows.Forms.Button
    Friend WithEvents BT_IMPRIMIR As System.Windows.Forms.Button
    Friend WithEvents BT_RECIBO As System.Windows.Forms.Button
    Friend WithEvents BT_CARNE As System.Windows.Forms.Button
    Friend WithEvents BT_SAIR As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents CMB_NOME_CCUSTO As System.Windows.Forms.ComboBox
    Friend WithEvents TXT_ID_CCUSTO As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents DT_ENTREGAR_EM As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents TXT_INTERVALO As System.Windows.Forms.TextBox
    Friend WithEvents bt_promob As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents BT_DESCONTO As System.Windows.Forms.Button
    Friend WithEvents TXT_VALOR_FINAL_FINANCIADO As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents DT_DATA_DIA As System.Windows.Forms.DateTimePicker
    Friend WithEvents BT_CONTRATO As System.Windows.Forms.Button
    Friend WithEvents BT_ENTREGAR_EM As System.Windows.Forms.Button
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents tb_acompanhamento As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Painel_apuracao As System.Windows.Forms.Panel
    Friend WithEvents txt_vlr_montador As System.Windows.Forms.TextBox
    Friend WithEvents txt_vlr_indicador As System.Windows.Forms.TextBox
    Friend WithEvents txt_vlr_vendedor As System.Windows.Forms.TextBox
    Friend WithEvents txt_vlr_outros As System.Windows.Forms.TextBox
    Friend WithEvents txt_vlr_frete As System.Windows.Forms.TextBox
    Friend WithEvents txt_vlr_icms As System.Windows.Forms.TextBox
    Friend WithEvents txt_mg_pb As System.Windows.Forms.TextBox
    Friend WithEvents txt_cpromob As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents bt_libera_apuracao As System.Windows.Forms.Button
    Friend WithEvents txt_libera_senha As System.Windows.Forms.TextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents txt_libera_usuario As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents txt_valor_lucro As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents txt_custo_total_pedido As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents txt_programacao_montagem_real As System.Windows.Forms.TextBox
    Friend WithEvents txt_chegada_mercadoria_real As System.Windows.Forms.TextBox
    Friend WithEvents txt_implantacao_pedido_real As System.Windows.Forms.TextBox
    Friend WithEvents txt_revisao_projeto_real As System.Windows.Forms.TextBox
    Friend WithEvents txt_liberacao_financeira_real As System.Windows.Forms.TextBox
    Friend WithEvents txt_conferencia_medida_real As System.Windows.Forms.TextBox
    Friend WithEvents txt_data_entrega_real As System.Windows.Forms.TextBox
    Friend WithEvents txt_programacao_montagem_prev As System.Windows.Forms.TextBox
    Friend WithEvents txt_programacao_entrega_prev As System.Windows.Forms.TextBox
    Friend WithEvents txt_implantacao_pedido_prev As System.Windows.Forms.TextBox
    Friend WithEvents txt_revisao_projeto_prev As System.Windows.Forms.TextBox
    Friend WithEvents txt_liberacao_financeira_prev As System.Windows.Forms.TextBox
    Friend WithEvents txt_conferencia_medida_prev As System.Windows.Forms.TextBox
    Friend WithEvents txt_entrega_inicial_prev As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents TXT_DESCONTO_GERAL_1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents txt_desconto_gerente As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents dbg_comentario_venda As System.Windows.Forms.DataGridView
    Friend WithEvents txt_comentario_venda As System.Windows.Forms.TextBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents cmb_familia As System.Windows.Forms.ComboBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents txt_id_familia As System.Windows.Forms.TextBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents dbg_montagem As System.Windows.Forms.DataGridView
    Friend WithEvents lst_referencia As System.Windows.Forms.ListBox
    Friend WithEvents TXT_ENDERECO_ENTREGA As System.Windows.Forms.TextBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents bt_pesq_orcamento As System.Windows.Forms.Button
    Friend WithEvents bt_pesq_atendimento As System.Windows.Forms.Button
    Friend WithEvents bt_pesq_venda As System.Windows.Forms.Button
    Friend WithEvents txt_observacao As System.Windows.Forms.TextBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents txt_cep_rua As System.Windows.Forms.TextBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents cmb_perdido As System.Windows.Forms.ComboBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents cmb_captador As System.Windows.Forms.ComboBox
    Friend WithEvents txt_id_captador As System.Windows.Forms.TextBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents txt_conta_corrente As System.Windows.Forms.TextBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents txt_cheque_inicial As System.Windows.Forms.TextBox
    Friend WithEvents txt_agencia As System.Windows.Forms.TextBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents txt_banco As System.Windows.Forms.TextBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents cmb_nome_indicador As System.Windows.Forms.ComboBox
    Friend WithEvents txt_idcod_indicador As System.Windows.Forms.TextBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents txt_idvenda_indicador As System.Windows.Forms.TextBox
    Friend WithEvents txt_valor_orcamento As System.Windows.Forms.TextBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents txt_hora_apresentacao As System.Windows.Forms.ComboBox
    Friend WithEvents txt_hora_medicao As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_concorrente_3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_concorrente_2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_concorrente_1 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_valor_liquido_venda As System.Windows.Forms.Label
    Friend WithEvents txt_excecao As System.Windows.Forms.TextBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents txt_venda_relacionada As System.Windows.Forms.TextBox
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents parcela As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents valor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vencimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FormaPagto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NCheque As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CCorrente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Banco As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Agencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents data As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents comentario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents data_venda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents item As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents montador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Lbl_Nome_Do_Computador As System.Windows.Forms.Label
    Friend WithEvents Label97 As Label
    Friend WithEvents cmb_tipo_madeira As ComboBox
    Friend WithEvents Label98 As Label
    Friend WithEvents codigo As DataGridViewTextBoxColumn
    Friend WithEvents nome_produto As DataGridViewTextBoxColumn
    Friend WithEvents um As DataGridViewTextBoxColumn
    Friend WithEvents quantidade As DataGridViewTextBoxColumn
    Friend WithEvents valor_unitario As DataGridViewTextBoxColumn
    Friend WithEvents valor_total As DataGridViewTextBoxColumn
    Friend WithEvents dados_produto As DataGridViewTextBoxColumn
    Friend WithEvents mascara As DataGridViewTextBoxColumn
    Friend WithEvents caminho_xml As DataGridViewTextBoxColumn
    Friend WithEvents cpromob As DataGridViewTextBoxColumn
    Friend WithEvents mg_pb As DataGridViewTextBoxColumn
    Friend WithEvents perc_icms As DataGridViewTextBoxColumn
    Friend WithEvents vlr_icms As DataGridViewTextBoxColumn
    Friend WithEvents perc_frete As DataGridViewTextBoxColumn
    Friend WithEvents vlr_frete As DataGridViewTextBoxColumn
    Friend WithEvents perc_outros As DataGridViewTextBoxColumn
    Friend WithEvents vlr_outros As DataGridViewTextBoxColumn
    Friend WithEvents perc_vendedor As DataGridViewTextBoxColumn
    Friend WithEvents vlr_vendedor As DataGridViewTextBoxColumn
    Friend WithEvents perc_indicador As DataGridViewTextBoxColumn
    Friend WithEvents vlr_indicador As DataGridViewTextBoxColumn
    Friend WithEvents perc_montador As DataGridViewTextBoxColumn
    Friend WithEvents vlr_montador As DataGridViewTextBoxColumn
    Friend WithEvents desconto As DataGridViewTextBoxColumn
    Friend WithEvents vlr_venda_ajuda As DataGridViewTextBoxColumn
    Friend WithEvents Id_Familia As DataGridViewTextBoxColumn
    Friend WithEvents tipo_madeira As DataGridViewTextBoxColumn
    Friend WithEvents Button8 As Button

    Private vTipo_Indicador As String
    Private vStatus_Ponto As String
    Private vStatus_Ponto_Terceiro As String
    Private vIdCod_Indicador As String
    Private vNome_Indicador As String
    Private vObrigatorioDadosAte As String
    Private vBoletoEmitido As String
    Private vTaxaJuros As Double
    Private vvalor_liquido As Double
End Class
