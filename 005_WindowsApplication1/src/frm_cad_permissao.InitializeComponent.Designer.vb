Partial Class frm_cad_permissao
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.chk_marcar_desmascar = New System.Windows.Forms.CheckBox()
        Me.cmb_nome_usuario = New System.Windows.Forms.ComboBox()
        Me.txt_id_usuario = New System.Windows.Forms.TextBox()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.tab_controle = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chk_empresa = New System.Windows.Forms.CheckBox()
        Me.chk_cad_financeira = New System.Windows.Forms.CheckBox()
        Me.chk_cad_condominio = New System.Windows.Forms.CheckBox()
        Me.chk_arquiteto = New System.Windows.Forms.CheckBox()
        Me.chk_carros = New System.Windows.Forms.CheckBox()
        Me.chk_transportadora = New System.Windows.Forms.CheckBox()
        Me.chk_cfop = New System.Windows.Forms.CheckBox()
        Me.chk_observacoes_nfe = New System.Windows.Forms.CheckBox()
        Me.chk_condicao_pagamento = New System.Windows.Forms.CheckBox()
        Me.chk_forma_pagamento = New System.Windows.Forms.CheckBox()
        Me.chk_centro_custo = New System.Windows.Forms.CheckBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.chk_rel_kardex = New System.Windows.Forms.CheckBox()
        Me.chk_cad_lcto_avulso_estoque = New System.Windows.Forms.CheckBox()
        Me.chk_etiqueta_produto = New System.Windows.Forms.CheckBox()
        Me.chk_rma = New System.Windows.Forms.CheckBox()
        Me.chk_lista_produtos_comprados = New System.Windows.Forms.CheckBox()
        Me.chk_cadastro_ordem_compra = New System.Windows.Forms.CheckBox()
        Me.chk_reimpremir_ordem_compra = New System.Windows.Forms.CheckBox()
        Me.chk_lista_estoque_min_max = New System.Windows.Forms.CheckBox()
        Me.chk_lista_ordem_compra = New System.Windows.Forms.CheckBox()
        Me.chk_unidade_medida = New System.Windows.Forms.CheckBox()
        Me.chk_familia = New System.Windows.Forms.CheckBox()
        Me.chk_sub_familia = New System.Windows.Forms.CheckBox()
        Me.chk_produtos = New System.Windows.Forms.CheckBox()
        Me.chk_lista_preco = New System.Windows.Forms.CheckBox()
        Me.chk_lista_estoque = New System.Windows.Forms.CheckBox()
        Me.chk_lista_preco_valor_zero = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.chk_pesq_tit_agenda = New System.Windows.Forms.CheckBox()
        Me.chk_cad_permuta = New System.Windows.Forms.CheckBox()
        Me.chk_liberacao_financeira = New System.Windows.Forms.CheckBox()
        Me.chk_rel_cobrancas_efetuadas = New System.Windows.Forms.CheckBox()
        Me.chk_relacao_titulos_cr = New System.Windows.Forms.CheckBox()
        Me.chk_relacao_maiores_clientes = New System.Windows.Forms.CheckBox()
        Me.chk_baixa_varios_titulos_cr = New System.Windows.Forms.CheckBox()
        Me.chk_pesquisa_titulo_cliente = New System.Windows.Forms.CheckBox()
        Me.chk_relacao_titulos_cliente = New System.Windows.Forms.CheckBox()
        Me.chk_cobracas_efetuadas = New System.Windows.Forms.CheckBox()
        Me.chk_pesquisa_cliente = New System.Windows.Forms.CheckBox()
        Me.chk_cadastro_contas_receber = New System.Windows.Forms.CheckBox()
        Me.chk_cadastro_cliente = New System.Windows.Forms.CheckBox()
        Me.chk_relacao_cliente = New System.Windows.Forms.CheckBox()
        Me.chk_relacao_limite_credito = New System.Windows.Forms.CheckBox()
        Me.chk_relacao_aniversariante = New System.Windows.Forms.CheckBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.chk_cadastro_fornecedor = New System.Windows.Forms.CheckBox()
        Me.chk_cadastro_contas_pagar = New System.Windows.Forms.CheckBox()
        Me.chk_pesquisa_fornecedor = New System.Windows.Forms.CheckBox()
        Me.chk_lancar_varios_titulos_cp = New System.Windows.Forms.CheckBox()
        Me.chk_relacao_titulo_fornecedor = New System.Windows.Forms.CheckBox()
        Me.chk_relacao_titulos_cp = New System.Windows.Forms.CheckBox()
        Me.chk_baixa_varios_titulos_cp = New System.Windows.Forms.CheckBox()
        Me.chk_relacao_fornecedor = New System.Windows.Forms.CheckBox()
        Me.chk_pesquisa_titulo_fornecedor = New System.Windows.Forms.CheckBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.chk_tipo_despesa = New System.Windows.Forms.CheckBox()
        Me.chk_rel_fluxo_caixa = New System.Windows.Forms.CheckBox()
        Me.chk_relacao_receita_despesa = New System.Windows.Forms.CheckBox()
        Me.chk_cadastro_banco = New System.Windows.Forms.CheckBox()
        Me.chk_conta_contabil = New System.Windows.Forms.CheckBox()
        Me.chk_lancamento_conta_corrente = New System.Windows.Forms.CheckBox()
        Me.chk_relacao_saldo_conta_corrente = New System.Windows.Forms.CheckBox()
        Me.chk_cadastro_conta_corrente = New System.Windows.Forms.CheckBox()
        Me.chk_historico_conta = New System.Windows.Forms.CheckBox()
        Me.chk_cadastro_cheque_sem_fundos = New System.Windows.Forms.CheckBox()
        Me.chk_relacao_extrato_conta_corrente = New System.Windows.Forms.CheckBox()
        Me.chk_lancamento_cheque_compensado = New System.Windows.Forms.CheckBox()
        Me.chk_relacao_cheque_compensar = New System.Windows.Forms.CheckBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.chk_pesquisa_aniversariante = New System.Windows.Forms.CheckBox()
        Me.chk_pesq_acompanha_atendimento = New System.Windows.Forms.CheckBox()
        Me.chk_astec_c_zero = New System.Windows.Forms.CheckBox()
        Me.chk_rel_comissoes_externas = New System.Windows.Forms.CheckBox()
        Me.chk_rel_orcamento = New System.Windows.Forms.CheckBox()
        Me.chk_lista_casamento = New System.Windows.Forms.CheckBox()
        Me.chk_comparativo_venda = New System.Windows.Forms.CheckBox()
        Me.chk_rel_pos_venda = New System.Windows.Forms.CheckBox()
        Me.chk_rel_atendimento_medicao = New System.Windows.Forms.CheckBox()
        Me.chk_excluir_venda = New System.Windows.Forms.CheckBox()
        Me.chk_relacao_vendas = New System.Windows.Forms.CheckBox()
        Me.chk_configura_venda = New System.Windows.Forms.CheckBox()
        Me.chk_vender = New System.Windows.Forms.CheckBox()
        Me.chk_relacao_produtos_vendidos = New System.Windows.Forms.CheckBox()
        Me.chk_cadastro_atendimento = New System.Windows.Forms.CheckBox()
        Me.chk_relacao_vales_excluidos = New System.Windows.Forms.CheckBox()
        Me.chk_relacao_vendas_clientes = New System.Windows.Forms.CheckBox()
        Me.chk_pos_venda = New System.Windows.Forms.CheckBox()
        Me.chk_relacao_atendimento = New System.Windows.Forms.CheckBox()
        Me.chk_relacao_comissao = New System.Windows.Forms.CheckBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.chk_rel_nfe_saida = New System.Windows.Forms.CheckBox()
        Me.chk_rel_nfe_entrada = New System.Windows.Forms.CheckBox()
        Me.chk_nfe_saida = New System.Windows.Forms.CheckBox()
        Me.chk_nota_fiscal_entrada = New System.Windows.Forms.CheckBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.chk_cartao_ponto = New System.Windows.Forms.CheckBox()
        Me.chk_rel_saida_funcionario = New System.Windows.Forms.CheckBox()
        Me.chk_cad_montar_pagamento = New System.Windows.Forms.CheckBox()
        Me.chk_cad_horas_extras = New System.Windows.Forms.CheckBox()
        Me.chk_cad_falta_funcionario = New System.Windows.Forms.CheckBox()
        Me.chk_producao_funcionario = New System.Windows.Forms.CheckBox()
        Me.chk_pesq_vale_funcionario = New System.Windows.Forms.CheckBox()
        Me.chk_cad_vale_funcionario = New System.Windows.Forms.CheckBox()
        Me.chk_permissao = New System.Windows.Forms.CheckBox()
        Me.chk_observacao_usuario = New System.Windows.Forms.CheckBox()
        Me.chk_cadastro_funcionario = New System.Windows.Forms.CheckBox()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.chk_importar_romaneio = New System.Windows.Forms.CheckBox()
        Me.chk_relacao_requisicao_compra = New System.Windows.Forms.CheckBox()
        Me.chk_requisicao_compra = New System.Windows.Forms.CheckBox()
        Me.chk_relacao_ordem_serviço = New System.Windows.Forms.CheckBox()
        Me.chk_relacao_custo_adicional = New System.Windows.Forms.CheckBox()
        Me.chk_relacao_entrega_agendada = New System.Windows.Forms.CheckBox()
        Me.chk_custo_adicional = New System.Windows.Forms.CheckBox()
        Me.chk_acompanhamento_venda = New System.Windows.Forms.CheckBox()
        Me.chk_revisao_projeto = New System.Windows.Forms.CheckBox()
        Me.chk_rel_ordem_montagem = New System.Windows.Forms.CheckBox()
        Me.chk_rel_pedido_fabrica = New System.Windows.Forms.CheckBox()
        Me.chk_data_pedido_fabrica = New System.Windows.Forms.CheckBox()
        Me.chk_perca_produto = New System.Windows.Forms.CheckBox()
        Me.chk_lista_produto_perdido = New System.Windows.Forms.CheckBox()
        Me.chk_equipe_montagem = New System.Windows.Forms.CheckBox()
        Me.chk_controle_montagem = New System.Windows.Forms.CheckBox()
        Me.chk_recibo_entrega_mercadoria = New System.Windows.Forms.CheckBox()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.chk_gerenciamento_arquiteto = New System.Windows.Forms.CheckBox()
        Me.chk_lanca_custo = New System.Windows.Forms.CheckBox()
        Me.chk_altera_valor_promob = New System.Windows.Forms.CheckBox()
        Me.chk_verifica_assistencia = New System.Windows.Forms.CheckBox()
        Me.chk_resumo_cliente = New System.Windows.Forms.CheckBox()
        Me.chk_gerenciamento_venda = New System.Windows.Forms.CheckBox()
        Me.chk_gerenciamento_atendimento = New System.Windows.Forms.CheckBox()
        Me.chk_pesq_cp_por_receita = New System.Windows.Forms.CheckBox()
        Me.chk_pesquisa_venda_dia = New System.Windows.Forms.CheckBox()
        Me.chk_investimento_propaganda = New System.Windows.Forms.CheckBox()
        Me.chk_rel_apuracao_resultado = New System.Windows.Forms.CheckBox()
        Me.chk_cad_backup = New System.Windows.Forms.CheckBox()
        Me.chk_mensageiro = New System.Windows.Forms.CheckBox()
        Me.chk_limpar_tabelas = New System.Windows.Forms.CheckBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.tab_controle.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'chk_marcar_desmascar
        '
        Me.chk_marcar_desmascar.AutoSize = True
        Me.chk_marcar_desmascar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_marcar_desmascar.ForeColor = System.Drawing.Color.Black
        Me.chk_marcar_desmascar.Location = New System.Drawing.Point(683, 20)
        Me.chk_marcar_desmascar.Name = "chk_marcar_desmascar"
        Me.chk_marcar_desmascar.Size = New System.Drawing.Size(149, 17)
        Me.chk_marcar_desmascar.TabIndex = 3
        Me.chk_marcar_desmascar.Text = "Marcar ou Desmarcar tudo"
        Me.chk_marcar_desmascar.UseVisualStyleBackColor = True
        '
        'cmb_nome_usuario
        '
        Me.cmb_nome_usuario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_nome_usuario.FormattingEnabled = True
        Me.cmb_nome_usuario.Location = New System.Drawing.Point(168, 17)
        Me.cmb_nome_usuario.Name = "cmb_nome_usuario"
        Me.cmb_nome_usuario.Size = New System.Drawing.Size(496, 21)
        Me.cmb_nome_usuario.TabIndex = 2
        '
        'txt_id_usuario
        '
        Me.txt_id_usuario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_usuario.Enabled = False
        Me.txt_id_usuario.Location = New System.Drawing.Point(50, 17)
        Me.txt_id_usuario.Name = "txt_id_usuario"
        Me.txt_id_usuario.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_usuario.TabIndex = 1
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.White
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(12, 12)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(135, 45)
        Me.bt_salvar.TabIndex = 74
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
        Me.bt_sair.Location = New System.Drawing.Point(12, 110)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 76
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
        Me.bt_limpar.Location = New System.Drawing.Point(12, 61)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(135, 45)
        Me.bt_limpar.TabIndex = 75
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_limpar.UseVisualStyleBackColor = False
        '
        'tab_controle
        '
        Me.tab_controle.Controls.Add(Me.TabPage1)
        Me.tab_controle.Controls.Add(Me.TabPage2)
        Me.tab_controle.Controls.Add(Me.TabPage3)
        Me.tab_controle.Controls.Add(Me.TabPage4)
        Me.tab_controle.Controls.Add(Me.TabPage5)
        Me.tab_controle.Controls.Add(Me.TabPage6)
        Me.tab_controle.Controls.Add(Me.TabPage7)
        Me.tab_controle.Controls.Add(Me.TabPage8)
        Me.tab_controle.Controls.Add(Me.TabPage9)
        Me.tab_controle.Controls.Add(Me.TabPage10)
        Me.tab_controle.Enabled = False
        Me.tab_controle.Location = New System.Drawing.Point(22, 44)
        Me.tab_controle.Name = "tab_controle"
        Me.tab_controle.SelectedIndex = 0
        Me.tab_controle.Size = New System.Drawing.Size(992, 406)
        Me.tab_controle.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.chk_empresa)
        Me.TabPage1.Controls.Add(Me.chk_cad_financeira)
        Me.TabPage1.Controls.Add(Me.chk_cad_condominio)
        Me.TabPage1.Controls.Add(Me.chk_arquiteto)
        Me.TabPage1.Controls.Add(Me.chk_carros)
        Me.TabPage1.Controls.Add(Me.chk_transportadora)
        Me.TabPage1.Controls.Add(Me.chk_cfop)
        Me.TabPage1.Controls.Add(Me.chk_observacoes_nfe)
        Me.TabPage1.Controls.Add(Me.chk_condicao_pagamento)
        Me.TabPage1.Controls.Add(Me.chk_forma_pagamento)
        Me.TabPage1.Controls.Add(Me.chk_centro_custo)
        Me.TabPage1.ForeColor = System.Drawing.Color.Black
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(984, 380)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Parâmetros"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(477, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(299, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Selecione os campos no qual o usuário terá acesso"
        '
        'chk_empresa
        '
        Me.chk_empresa.AutoSize = True
        Me.chk_empresa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_empresa.Location = New System.Drawing.Point(55, 18)
        Me.chk_empresa.Name = "chk_empresa"
        Me.chk_empresa.Size = New System.Drawing.Size(64, 17)
        Me.chk_empresa.TabIndex = 11
        Me.chk_empresa.Text = "Empresa"
        Me.chk_empresa.UseVisualStyleBackColor = True
        '
        'chk_cad_financeira
        '
        Me.chk_cad_financeira.AutoSize = True
        Me.chk_cad_financeira.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cad_financeira.Location = New System.Drawing.Point(55, 64)
        Me.chk_cad_financeira.Name = "chk_cad_financeira"
        Me.chk_cad_financeira.Size = New System.Drawing.Size(72, 17)
        Me.chk_cad_financeira.TabIndex = 10
        Me.chk_cad_financeira.Text = "Financeira"
        Me.chk_cad_financeira.UseVisualStyleBackColor = True
        '
        'chk_cad_condominio
        '
        Me.chk_cad_condominio.AutoSize = True
        Me.chk_cad_condominio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cad_condominio.Location = New System.Drawing.Point(55, 225)
        Me.chk_cad_condominio.Name = "chk_cad_condominio"
        Me.chk_cad_condominio.Size = New System.Drawing.Size(140, 17)
        Me.chk_cad_condominio.TabIndex = 9
        Me.chk_cad_condominio.Text = "Cadastro de Condomínio"
        Me.chk_cad_condominio.UseVisualStyleBackColor = True
        '
        'chk_arquiteto
        '
        Me.chk_arquiteto.AutoSize = True
        Me.chk_arquiteto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_arquiteto.Location = New System.Drawing.Point(55, 202)
        Me.chk_arquiteto.Name = "chk_arquiteto"
        Me.chk_arquiteto.Size = New System.Drawing.Size(70, 17)
        Me.chk_arquiteto.TabIndex = 7
        Me.chk_arquiteto.Text = "Arquitetos"
        Me.chk_arquiteto.UseVisualStyleBackColor = True
        '
        'chk_carros
        '
        Me.chk_carros.AutoSize = True
        Me.chk_carros.Location = New System.Drawing.Point(282, 64)
        Me.chk_carros.Name = "chk_carros"
        Me.chk_carros.Size = New System.Drawing.Size(56, 17)
        Me.chk_carros.TabIndex = 6
        Me.chk_carros.Text = "Carros"
        Me.chk_carros.UseVisualStyleBackColor = True
        Me.chk_carros.Visible = False
        '
        'chk_transportadora
        '
        Me.chk_transportadora.AutoSize = True
        Me.chk_transportadora.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_transportadora.Location = New System.Drawing.Point(55, 179)
        Me.chk_transportadora.Name = "chk_transportadora"
        Me.chk_transportadora.Size = New System.Drawing.Size(95, 17)
        Me.chk_transportadora.TabIndex = 5
        Me.chk_transportadora.Text = "Transportadora"
        Me.chk_transportadora.UseVisualStyleBackColor = True
        '
        'chk_cfop
        '
        Me.chk_cfop.AutoSize = True
        Me.chk_cfop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cfop.Location = New System.Drawing.Point(55, 156)
        Me.chk_cfop.Name = "chk_cfop"
        Me.chk_cfop.Size = New System.Drawing.Size(63, 17)
        Me.chk_cfop.TabIndex = 4
        Me.chk_cfop.Text = "C.F.O.P."
        Me.chk_cfop.UseVisualStyleBackColor = True
        '
        'chk_observacoes_nfe
        '
        Me.chk_observacoes_nfe.AutoSize = True
        Me.chk_observacoes_nfe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_observacoes_nfe.Location = New System.Drawing.Point(55, 133)
        Me.chk_observacoes_nfe.Name = "chk_observacoes_nfe"
        Me.chk_observacoes_nfe.Size = New System.Drawing.Size(109, 17)
        Me.chk_observacoes_nfe.TabIndex = 3
        Me.chk_observacoes_nfe.Text = "Observações NFe"
        Me.chk_observacoes_nfe.UseVisualStyleBackColor = True
        '
        'chk_condicao_pagamento
        '
        Me.chk_condicao_pagamento.AutoSize = True
        Me.chk_condicao_pagamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_condicao_pagamento.Location = New System.Drawing.Point(55, 110)
        Me.chk_condicao_pagamento.Name = "chk_condicao_pagamento"
        Me.chk_condicao_pagamento.Size = New System.Drawing.Size(139, 17)
        Me.chk_condicao_pagamento.TabIndex = 2
        Me.chk_condicao_pagamento.Text = "Condição de pagamento"
        Me.chk_condicao_pagamento.UseVisualStyleBackColor = True
        '
        'chk_forma_pagamento
        '
        Me.chk_forma_pagamento.AutoSize = True
        Me.chk_forma_pagamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_forma_pagamento.Location = New System.Drawing.Point(55, 87)
        Me.chk_forma_pagamento.Name = "chk_forma_pagamento"
        Me.chk_forma_pagamento.Size = New System.Drawing.Size(123, 17)
        Me.chk_forma_pagamento.TabIndex = 1
        Me.chk_forma_pagamento.Text = "Forma de pagamento"
        Me.chk_forma_pagamento.UseVisualStyleBackColor = True
        '
        'chk_centro_custo
        '
        Me.chk_centro_custo.AutoSize = True
        Me.chk_centro_custo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_centro_custo.Location = New System.Drawing.Point(55, 41)
        Me.chk_centro_custo.Name = "chk_centro_custo"
        Me.chk_centro_custo.Size = New System.Drawing.Size(99, 17)
        Me.chk_centro_custo.TabIndex = 0
        Me.chk_centro_custo.Text = "Centro de Custo"
        Me.chk_centro_custo.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.chk_rel_kardex)
        Me.TabPage2.Controls.Add(Me.chk_cad_lcto_avulso_estoque)
        Me.TabPage2.Controls.Add(Me.chk_etiqueta_produto)
        Me.TabPage2.Controls.Add(Me.chk_rma)
        Me.TabPage2.Controls.Add(Me.chk_lista_produtos_comprados)
        Me.TabPage2.Controls.Add(Me.chk_cadastro_ordem_compra)
        Me.TabPage2.Controls.Add(Me.chk_reimpremir_ordem_compra)
        Me.TabPage2.Controls.Add(Me.chk_lista_estoque_min_max)
        Me.TabPage2.Controls.Add(Me.chk_lista_ordem_compra)
        Me.TabPage2.Controls.Add(Me.chk_unidade_medida)
        Me.TabPage2.Controls.Add(Me.chk_familia)
        Me.TabPage2.Controls.Add(Me.chk_sub_familia)
        Me.TabPage2.Controls.Add(Me.chk_produtos)
        Me.TabPage2.Controls.Add(Me.chk_lista_preco)
        Me.TabPage2.Controls.Add(Me.chk_lista_estoque)
        Me.TabPage2.Controls.Add(Me.chk_lista_preco_valor_zero)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(984, 380)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Cont.Estoque"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'chk_rel_kardex
        '
        Me.chk_rel_kardex.AutoSize = True
        Me.chk_rel_kardex.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_rel_kardex.Location = New System.Drawing.Point(55, 179)
        Me.chk_rel_kardex.Name = "chk_rel_kardex"
        Me.chk_rel_kardex.Size = New System.Drawing.Size(98, 17)
        Me.chk_rel_kardex.TabIndex = 16
        Me.chk_rel_kardex.Text = "Relação kardex"
        Me.chk_rel_kardex.UseVisualStyleBackColor = True
        '
        'chk_cad_lcto_avulso_estoque
        '
        Me.chk_cad_lcto_avulso_estoque.AutoSize = True
        Me.chk_cad_lcto_avulso_estoque.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cad_lcto_avulso_estoque.Location = New System.Drawing.Point(55, 87)
        Me.chk_cad_lcto_avulso_estoque.Name = "chk_cad_lcto_avulso_estoque"
        Me.chk_cad_lcto_avulso_estoque.Size = New System.Drawing.Size(228, 17)
        Me.chk_cad_lcto_avulso_estoque.TabIndex = 15
        Me.chk_cad_lcto_avulso_estoque.Text = "Cadastro de lançamento avulso de estoque"
        Me.chk_cad_lcto_avulso_estoque.UseVisualStyleBackColor = True
        '
        'chk_etiqueta_produto
        '
        Me.chk_etiqueta_produto.AutoSize = True
        Me.chk_etiqueta_produto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_etiqueta_produto.Location = New System.Drawing.Point(465, 179)
        Me.chk_etiqueta_produto.Name = "chk_etiqueta_produto"
        Me.chk_etiqueta_produto.Size = New System.Drawing.Size(116, 17)
        Me.chk_etiqueta_produto.TabIndex = 14
        Me.chk_etiqueta_produto.Text = "Etiqueta de produto"
        Me.chk_etiqueta_produto.UseVisualStyleBackColor = True
        Me.chk_etiqueta_produto.Visible = False
        '
        'chk_rma
        '
        Me.chk_rma.AutoSize = True
        Me.chk_rma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_rma.Location = New System.Drawing.Point(466, 156)
        Me.chk_rma.Name = "chk_rma"
        Me.chk_rma.Size = New System.Drawing.Size(47, 17)
        Me.chk_rma.TabIndex = 13
        Me.chk_rma.Text = "RMA"
        Me.chk_rma.UseVisualStyleBackColor = True
        Me.chk_rma.Visible = False
        '
        'chk_lista_produtos_comprados
        '
        Me.chk_lista_produtos_comprados.AutoSize = True
        Me.chk_lista_produtos_comprados.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_lista_produtos_comprados.Location = New System.Drawing.Point(56, 248)
        Me.chk_lista_produtos_comprados.Name = "chk_lista_produtos_comprados"
        Me.chk_lista_produtos_comprados.Size = New System.Drawing.Size(161, 17)
        Me.chk_lista_produtos_comprados.TabIndex = 12
        Me.chk_lista_produtos_comprados.Text = "Lista de Produtos Comprados"
        Me.chk_lista_produtos_comprados.UseVisualStyleBackColor = True
        '
        'chk_cadastro_ordem_compra
        '
        Me.chk_cadastro_ordem_compra.AutoSize = True
        Me.chk_cadastro_ordem_compra.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cadastro_ordem_compra.Location = New System.Drawing.Point(55, 202)
        Me.chk_cadastro_ordem_compra.Name = "chk_cadastro_ordem_compra"
        Me.chk_cadastro_ordem_compra.Size = New System.Drawing.Size(168, 17)
        Me.chk_cadastro_ordem_compra.TabIndex = 11
        Me.chk_cadastro_ordem_compra.Text = "Cadastro de Ordem de Compra"
        Me.chk_cadastro_ordem_compra.UseVisualStyleBackColor = True
        '
        'chk_reimpremir_ordem_compra
        '
        Me.chk_reimpremir_ordem_compra.AutoSize = True
        Me.chk_reimpremir_ordem_compra.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_reimpremir_ordem_compra.Location = New System.Drawing.Point(385, 248)
        Me.chk_reimpremir_ordem_compra.Name = "chk_reimpremir_ordem_compra"
        Me.chk_reimpremir_ordem_compra.Size = New System.Drawing.Size(159, 17)
        Me.chk_reimpremir_ordem_compra.TabIndex = 9
        Me.chk_reimpremir_ordem_compra.Text = "Reimprimir Ordem de Compra"
        Me.chk_reimpremir_ordem_compra.UseVisualStyleBackColor = True
        Me.chk_reimpremir_ordem_compra.Visible = False
        '
        'chk_lista_estoque_min_max
        '
        Me.chk_lista_estoque_min_max.AutoSize = True
        Me.chk_lista_estoque_min_max.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_lista_estoque_min_max.Location = New System.Drawing.Point(55, 156)
        Me.chk_lista_estoque_min_max.Name = "chk_lista_estoque_min_max"
        Me.chk_lista_estoque_min_max.Size = New System.Drawing.Size(179, 17)
        Me.chk_lista_estoque_min_max.TabIndex = 8
        Me.chk_lista_estoque_min_max.Text = "Lista de Estoque Minimo/Maximo"
        Me.chk_lista_estoque_min_max.UseVisualStyleBackColor = True
        '
        'chk_lista_ordem_compra
        '
        Me.chk_lista_ordem_compra.AutoSize = True
        Me.chk_lista_ordem_compra.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_lista_ordem_compra.Location = New System.Drawing.Point(55, 225)
        Me.chk_lista_ordem_compra.Name = "chk_lista_ordem_compra"
        Me.chk_lista_ordem_compra.Size = New System.Drawing.Size(148, 17)
        Me.chk_lista_ordem_compra.TabIndex = 7
        Me.chk_lista_ordem_compra.Text = "Lista de Ordem de Compra"
        Me.chk_lista_ordem_compra.UseVisualStyleBackColor = True
        '
        'chk_unidade_medida
        '
        Me.chk_unidade_medida.AutoSize = True
        Me.chk_unidade_medida.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_unidade_medida.Location = New System.Drawing.Point(55, 18)
        Me.chk_unidade_medida.Name = "chk_unidade_medida"
        Me.chk_unidade_medida.Size = New System.Drawing.Size(116, 17)
        Me.chk_unidade_medida.TabIndex = 6
        Me.chk_unidade_medida.Text = "Unidade de Medida"
        Me.chk_unidade_medida.UseVisualStyleBackColor = True
        '
        'chk_familia
        '
        Me.chk_familia.AutoSize = True
        Me.chk_familia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_familia.Location = New System.Drawing.Point(55, 41)
        Me.chk_familia.Name = "chk_familia"
        Me.chk_familia.Size = New System.Drawing.Size(115, 17)
        Me.chk_familia.TabIndex = 5
        Me.chk_familia.Text = "Familia de Produtos"
        Me.chk_familia.UseVisualStyleBackColor = True
        '
        'chk_sub_familia
        '
        Me.chk_sub_familia.AutoSize = True
        Me.chk_sub_familia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_sub_familia.Location = New System.Drawing.Point(466, 110)
        Me.chk_sub_familia.Name = "chk_sub_familia"
        Me.chk_sub_familia.Size = New System.Drawing.Size(143, 17)
        Me.chk_sub_familia.TabIndex = 4
        Me.chk_sub_familia.Text = "Sub - Familia de Produtos"
        Me.chk_sub_familia.UseVisualStyleBackColor = True
        Me.chk_sub_familia.Visible = False
        '
        'chk_produtos
        '
        Me.chk_produtos.AutoSize = True
        Me.chk_produtos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_produtos.Location = New System.Drawing.Point(55, 64)
        Me.chk_produtos.Name = "chk_produtos"
        Me.chk_produtos.Size = New System.Drawing.Size(65, 17)
        Me.chk_produtos.TabIndex = 3
        Me.chk_produtos.Text = "Produtos"
        Me.chk_produtos.UseVisualStyleBackColor = True
        '
        'chk_lista_preco
        '
        Me.chk_lista_preco.AutoSize = True
        Me.chk_lista_preco.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_lista_preco.Location = New System.Drawing.Point(55, 110)
        Me.chk_lista_preco.Name = "chk_lista_preco"
        Me.chk_lista_preco.Size = New System.Drawing.Size(96, 17)
        Me.chk_lista_preco.TabIndex = 2
        Me.chk_lista_preco.Text = "Lista de Preços"
        Me.chk_lista_preco.UseVisualStyleBackColor = True
        '
        'chk_lista_estoque
        '
        Me.chk_lista_estoque.AutoSize = True
        Me.chk_lista_estoque.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_lista_estoque.Location = New System.Drawing.Point(55, 133)
        Me.chk_lista_estoque.Name = "chk_lista_estoque"
        Me.chk_lista_estoque.Size = New System.Drawing.Size(102, 17)
        Me.chk_lista_estoque.TabIndex = 1
        Me.chk_lista_estoque.Text = "Lista de Estoque"
        Me.chk_lista_estoque.UseVisualStyleBackColor = True
        '
        'chk_lista_preco_valor_zero
        '
        Me.chk_lista_preco_valor_zero.AutoSize = True
        Me.chk_lista_preco_valor_zero.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_lista_preco_valor_zero.Location = New System.Drawing.Point(466, 133)
        Me.chk_lista_preco_valor_zero.Name = "chk_lista_preco_valor_zero"
        Me.chk_lista_preco_valor_zero.Size = New System.Drawing.Size(205, 17)
        Me.chk_lista_preco_valor_zero.TabIndex = 0
        Me.chk_lista_preco_valor_zero.Text = "Lista de Preços com Valor 0,00 ( zero )"
        Me.chk_lista_preco_valor_zero.UseVisualStyleBackColor = True
        Me.chk_lista_preco_valor_zero.Visible = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.chk_pesq_tit_agenda)
        Me.TabPage3.Controls.Add(Me.chk_cad_permuta)
        Me.TabPage3.Controls.Add(Me.chk_liberacao_financeira)
        Me.TabPage3.Controls.Add(Me.chk_rel_cobrancas_efetuadas)
        Me.TabPage3.Controls.Add(Me.chk_relacao_titulos_cr)
        Me.TabPage3.Controls.Add(Me.chk_relacao_maiores_clientes)
        Me.TabPage3.Controls.Add(Me.chk_baixa_varios_titulos_cr)
        Me.TabPage3.Controls.Add(Me.chk_pesquisa_titulo_cliente)
        Me.TabPage3.Controls.Add(Me.chk_relacao_titulos_cliente)
        Me.TabPage3.Controls.Add(Me.chk_cobracas_efetuadas)
        Me.TabPage3.Controls.Add(Me.chk_pesquisa_cliente)
        Me.TabPage3.Controls.Add(Me.chk_cadastro_contas_receber)
        Me.TabPage3.Controls.Add(Me.chk_cadastro_cliente)
        Me.TabPage3.Controls.Add(Me.chk_relacao_cliente)
        Me.TabPage3.Controls.Add(Me.chk_relacao_limite_credito)
        Me.TabPage3.Controls.Add(Me.chk_relacao_aniversariante)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(984, 380)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Contas Receber"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'chk_pesq_tit_agenda
        '
        Me.chk_pesq_tit_agenda.AutoSize = True
        Me.chk_pesq_tit_agenda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesq_tit_agenda.Location = New System.Drawing.Point(55, 267)
        Me.chk_pesq_tit_agenda.Name = "chk_pesq_tit_agenda"
        Me.chk_pesq_tit_agenda.Size = New System.Drawing.Size(150, 17)
        Me.chk_pesq_tit_agenda.TabIndex = 54
        Me.chk_pesq_tit_agenda.Text = "Pesquisa Titulo na Agenda"
        Me.chk_pesq_tit_agenda.UseVisualStyleBackColor = True
        '
        'chk_cad_permuta
        '
        Me.chk_cad_permuta.AutoSize = True
        Me.chk_cad_permuta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cad_permuta.Location = New System.Drawing.Point(55, 106)
        Me.chk_cad_permuta.Name = "chk_cad_permuta"
        Me.chk_cad_permuta.Size = New System.Drawing.Size(121, 17)
        Me.chk_cad_permuta.TabIndex = 28
        Me.chk_cad_permuta.Text = "Cadastro de permuta"
        Me.chk_cad_permuta.UseVisualStyleBackColor = True
        '
        'chk_liberacao_financeira
        '
        Me.chk_liberacao_financeira.AutoSize = True
        Me.chk_liberacao_financeira.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_liberacao_financeira.Location = New System.Drawing.Point(55, 83)
        Me.chk_liberacao_financeira.Name = "chk_liberacao_financeira"
        Me.chk_liberacao_financeira.Size = New System.Drawing.Size(119, 17)
        Me.chk_liberacao_financeira.TabIndex = 27
        Me.chk_liberacao_financeira.Text = "Liberação financeira"
        Me.chk_liberacao_financeira.UseVisualStyleBackColor = True
        '
        'chk_rel_cobrancas_efetuadas
        '
        Me.chk_rel_cobrancas_efetuadas.AutoSize = True
        Me.chk_rel_cobrancas_efetuadas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_rel_cobrancas_efetuadas.Location = New System.Drawing.Point(55, 243)
        Me.chk_rel_cobrancas_efetuadas.Name = "chk_rel_cobrancas_efetuadas"
        Me.chk_rel_cobrancas_efetuadas.Size = New System.Drawing.Size(181, 17)
        Me.chk_rel_cobrancas_efetuadas.TabIndex = 26
        Me.chk_rel_cobrancas_efetuadas.Text = "Relação de cobranças efetuadas"
        Me.chk_rel_cobrancas_efetuadas.UseVisualStyleBackColor = True
        '
        'chk_relacao_titulos_cr
        '
        Me.chk_relacao_titulos_cr.AutoSize = True
        Me.chk_relacao_titulos_cr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_relacao_titulos_cr.Location = New System.Drawing.Point(55, 174)
        Me.chk_relacao_titulos_cr.Name = "chk_relacao_titulos_cr"
        Me.chk_relacao_titulos_cr.Size = New System.Drawing.Size(223, 17)
        Me.chk_relacao_titulos_cr.TabIndex = 25
        Me.chk_relacao_titulos_cr.Text = "Relação de Titulos Vencer e Vencidos CR"
        Me.chk_relacao_titulos_cr.UseVisualStyleBackColor = True
        '
        'chk_relacao_maiores_clientes
        '
        Me.chk_relacao_maiores_clientes.AutoSize = True
        Me.chk_relacao_maiores_clientes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_relacao_maiores_clientes.Location = New System.Drawing.Point(527, 267)
        Me.chk_relacao_maiores_clientes.Name = "chk_relacao_maiores_clientes"
        Me.chk_relacao_maiores_clientes.Size = New System.Drawing.Size(158, 17)
        Me.chk_relacao_maiores_clientes.TabIndex = 24
        Me.chk_relacao_maiores_clientes.Text = "Relação de Maiores Clientes"
        Me.chk_relacao_maiores_clientes.UseVisualStyleBackColor = True
        Me.chk_relacao_maiores_clientes.Visible = False
        '
        'chk_baixa_varios_titulos_cr
        '
        Me.chk_baixa_varios_titulos_cr.AutoSize = True
        Me.chk_baixa_varios_titulos_cr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_baixa_varios_titulos_cr.Location = New System.Drawing.Point(55, 60)
        Me.chk_baixa_varios_titulos_cr.Name = "chk_baixa_varios_titulos_cr"
        Me.chk_baixa_varios_titulos_cr.Size = New System.Drawing.Size(219, 17)
        Me.chk_baixa_varios_titulos_cr.TabIndex = 23
        Me.chk_baixa_varios_titulos_cr.Text = "Baixa de Vários Titulos Contas a Receber"
        Me.chk_baixa_varios_titulos_cr.UseVisualStyleBackColor = True
        '
        'chk_pesquisa_titulo_cliente
        '
        Me.chk_pesquisa_titulo_cliente.AutoSize = True
        Me.chk_pesquisa_titulo_cliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesquisa_titulo_cliente.Location = New System.Drawing.Point(55, 128)
        Me.chk_pesquisa_titulo_cliente.Name = "chk_pesquisa_titulo_cliente"
        Me.chk_pesquisa_titulo_cliente.Size = New System.Drawing.Size(150, 17)
        Me.chk_pesquisa_titulo_cliente.TabIndex = 22
        Me.chk_pesquisa_titulo_cliente.Text = "Pesquisa Titulos do Cliente"
        Me.chk_pesquisa_titulo_cliente.UseVisualStyleBackColor = True
        '
        'chk_relacao_titulos_cliente
        '
        Me.chk_relacao_titulos_cliente.AutoSize = True
        Me.chk_relacao_titulos_cliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_relacao_titulos_cliente.Location = New System.Drawing.Point(517, 188)
        Me.chk_relacao_titulos_cliente.Name = "chk_relacao_titulos_cliente"
        Me.chk_relacao_titulos_cliente.Size = New System.Drawing.Size(165, 17)
        Me.chk_relacao_titulos_cliente.TabIndex = 20
        Me.chk_relacao_titulos_cliente.Text = "Relação de Titulos por Cliente"
        Me.chk_relacao_titulos_cliente.UseVisualStyleBackColor = True
        Me.chk_relacao_titulos_cliente.Visible = False
        '
        'chk_cobracas_efetuadas
        '
        Me.chk_cobracas_efetuadas.AutoSize = True
        Me.chk_cobracas_efetuadas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cobracas_efetuadas.Location = New System.Drawing.Point(452, 60)
        Me.chk_cobracas_efetuadas.Name = "chk_cobracas_efetuadas"
        Me.chk_cobracas_efetuadas.Size = New System.Drawing.Size(125, 17)
        Me.chk_cobracas_efetuadas.TabIndex = 18
        Me.chk_cobracas_efetuadas.Text = "Cobranças Efetuadas"
        Me.chk_cobracas_efetuadas.UseVisualStyleBackColor = True
        Me.chk_cobracas_efetuadas.Visible = False
        '
        'chk_pesquisa_cliente
        '
        Me.chk_pesquisa_cliente.AutoSize = True
        Me.chk_pesquisa_cliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesquisa_cliente.Location = New System.Drawing.Point(517, 128)
        Me.chk_pesquisa_cliente.Name = "chk_pesquisa_cliente"
        Me.chk_pesquisa_cliente.Size = New System.Drawing.Size(101, 17)
        Me.chk_pesquisa_cliente.TabIndex = 17
        Me.chk_pesquisa_cliente.Text = "Pesquisa Cliente"
        Me.chk_pesquisa_cliente.UseVisualStyleBackColor = True
        Me.chk_pesquisa_cliente.Visible = False
        '
        'chk_cadastro_contas_receber
        '
        Me.chk_cadastro_contas_receber.AutoSize = True
        Me.chk_cadastro_contas_receber.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cadastro_contas_receber.Location = New System.Drawing.Point(55, 37)
        Me.chk_cadastro_contas_receber.Name = "chk_cadastro_contas_receber"
        Me.chk_cadastro_contas_receber.Size = New System.Drawing.Size(182, 17)
        Me.chk_cadastro_contas_receber.TabIndex = 16
        Me.chk_cadastro_contas_receber.Text = "Manutenção de Contas à receber"
        Me.chk_cadastro_contas_receber.UseVisualStyleBackColor = True
        '
        'chk_cadastro_cliente
        '
        Me.chk_cadastro_cliente.AutoSize = True
        Me.chk_cadastro_cliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cadastro_cliente.Location = New System.Drawing.Point(55, 14)
        Me.chk_cadastro_cliente.Name = "chk_cadastro_cliente"
        Me.chk_cadastro_cliente.Size = New System.Drawing.Size(180, 17)
        Me.chk_cadastro_cliente.TabIndex = 15
        Me.chk_cadastro_cliente.Text = "Cadastro/Manutenção de Cliente"
        Me.chk_cadastro_cliente.UseVisualStyleBackColor = True
        '
        'chk_relacao_cliente
        '
        Me.chk_relacao_cliente.AutoSize = True
        Me.chk_relacao_cliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_relacao_cliente.Location = New System.Drawing.Point(55, 151)
        Me.chk_relacao_cliente.Name = "chk_relacao_cliente"
        Me.chk_relacao_cliente.Size = New System.Drawing.Size(118, 17)
        Me.chk_relacao_cliente.TabIndex = 13
        Me.chk_relacao_cliente.Text = "Relação de Clientes"
        Me.chk_relacao_cliente.UseVisualStyleBackColor = True
        '
        'chk_relacao_limite_credito
        '
        Me.chk_relacao_limite_credito.AutoSize = True
        Me.chk_relacao_limite_credito.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_relacao_limite_credito.Location = New System.Drawing.Point(55, 197)
        Me.chk_relacao_limite_credito.Name = "chk_relacao_limite_credito"
        Me.chk_relacao_limite_credito.Size = New System.Drawing.Size(159, 17)
        Me.chk_relacao_limite_credito.TabIndex = 12
        Me.chk_relacao_limite_credito.Text = "Relação de Limite de Crédito"
        Me.chk_relacao_limite_credito.UseVisualStyleBackColor = True
        '
        'chk_relacao_aniversariante
        '
        Me.chk_relacao_aniversariante.AutoSize = True
        Me.chk_relacao_aniversariante.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_relacao_aniversariante.Location = New System.Drawing.Point(55, 220)
        Me.chk_relacao_aniversariante.Name = "chk_relacao_aniversariante"
        Me.chk_relacao_aniversariante.Size = New System.Drawing.Size(153, 17)
        Me.chk_relacao_aniversariante.TabIndex = 11
        Me.chk_relacao_aniversariante.Text = "Relação de Aniversariantes"
        Me.chk_relacao_aniversariante.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.chk_cadastro_fornecedor)
        Me.TabPage4.Controls.Add(Me.chk_cadastro_contas_pagar)
        Me.TabPage4.Controls.Add(Me.chk_pesquisa_fornecedor)
        Me.TabPage4.Controls.Add(Me.chk_lancar_varios_titulos_cp)
        Me.TabPage4.Controls.Add(Me.chk_relacao_titulo_fornecedor)
        Me.TabPage4.Controls.Add(Me.chk_relacao_titulos_cp)
        Me.TabPage4.Controls.Add(Me.chk_baixa_varios_titulos_cp)
        Me.TabPage4.Controls.Add(Me.chk_relacao_fornecedor)
        Me.TabPage4.Controls.Add(Me.chk_pesquisa_titulo_fornecedor)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(984, 380)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Contas Pagar"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'chk_cadastro_fornecedor
        '
        Me.chk_cadastro_fornecedor.AutoSize = True
        Me.chk_cadastro_fornecedor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cadastro_fornecedor.Location = New System.Drawing.Point(55, 16)
        Me.chk_cadastro_fornecedor.Name = "chk_cadastro_fornecedor"
        Me.chk_cadastro_fornecedor.Size = New System.Drawing.Size(202, 17)
        Me.chk_cadastro_fornecedor.TabIndex = 33
        Me.chk_cadastro_fornecedor.Text = "Cadastro/Manutenção de Fornecedor"
        Me.chk_cadastro_fornecedor.UseVisualStyleBackColor = True
        '
        'chk_cadastro_contas_pagar
        '
        Me.chk_cadastro_contas_pagar.AutoSize = True
        Me.chk_cadastro_contas_pagar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cadastro_contas_pagar.Location = New System.Drawing.Point(55, 39)
        Me.chk_cadastro_contas_pagar.Name = "chk_cadastro_contas_pagar"
        Me.chk_cadastro_contas_pagar.Size = New System.Drawing.Size(174, 17)
        Me.chk_cadastro_contas_pagar.TabIndex = 32
        Me.chk_cadastro_contas_pagar.Text = "Manutenção de Contas à Pagar"
        Me.chk_cadastro_contas_pagar.UseVisualStyleBackColor = True
        '
        'chk_pesquisa_fornecedor
        '
        Me.chk_pesquisa_fornecedor.AutoSize = True
        Me.chk_pesquisa_fornecedor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesquisa_fornecedor.Location = New System.Drawing.Point(55, 87)
        Me.chk_pesquisa_fornecedor.Name = "chk_pesquisa_fornecedor"
        Me.chk_pesquisa_fornecedor.Size = New System.Drawing.Size(123, 17)
        Me.chk_pesquisa_fornecedor.TabIndex = 31
        Me.chk_pesquisa_fornecedor.Text = "Pesquisa Fornecedor"
        Me.chk_pesquisa_fornecedor.UseVisualStyleBackColor = True
        '
        'chk_lancar_varios_titulos_cp
        '
        Me.chk_lancar_varios_titulos_cp.AutoSize = True
        Me.chk_lancar_varios_titulos_cp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_lancar_varios_titulos_cp.Location = New System.Drawing.Point(404, 73)
        Me.chk_lancar_varios_titulos_cp.Name = "chk_lancar_varios_titulos_cp"
        Me.chk_lancar_varios_titulos_cp.Size = New System.Drawing.Size(122, 17)
        Me.chk_lancar_varios_titulos_cp.TabIndex = 29
        Me.chk_lancar_varios_titulos_cp.Text = "Lançar Vários Titulos"
        Me.chk_lancar_varios_titulos_cp.UseVisualStyleBackColor = True
        Me.chk_lancar_varios_titulos_cp.Visible = False
        '
        'chk_relacao_titulo_fornecedor
        '
        Me.chk_relacao_titulo_fornecedor.AutoSize = True
        Me.chk_relacao_titulo_fornecedor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_relacao_titulo_fornecedor.Location = New System.Drawing.Point(379, 200)
        Me.chk_relacao_titulo_fornecedor.Name = "chk_relacao_titulo_fornecedor"
        Me.chk_relacao_titulo_fornecedor.Size = New System.Drawing.Size(187, 17)
        Me.chk_relacao_titulo_fornecedor.TabIndex = 28
        Me.chk_relacao_titulo_fornecedor.Text = "Relação de Titulos por Fornecedor"
        Me.chk_relacao_titulo_fornecedor.UseVisualStyleBackColor = True
        Me.chk_relacao_titulo_fornecedor.Visible = False
        '
        'chk_relacao_titulos_cp
        '
        Me.chk_relacao_titulos_cp.AutoSize = True
        Me.chk_relacao_titulos_cp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_relacao_titulos_cp.Location = New System.Drawing.Point(55, 156)
        Me.chk_relacao_titulos_cp.Name = "chk_relacao_titulos_cp"
        Me.chk_relacao_titulos_cp.Size = New System.Drawing.Size(220, 17)
        Me.chk_relacao_titulos_cp.TabIndex = 27
        Me.chk_relacao_titulos_cp.Text = "Relação de Titulos vencer e vencidos CP"
        Me.chk_relacao_titulos_cp.UseVisualStyleBackColor = True
        '
        'chk_baixa_varios_titulos_cp
        '
        Me.chk_baixa_varios_titulos_cp.AutoSize = True
        Me.chk_baixa_varios_titulos_cp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_baixa_varios_titulos_cp.Location = New System.Drawing.Point(55, 64)
        Me.chk_baixa_varios_titulos_cp.Name = "chk_baixa_varios_titulos_cp"
        Me.chk_baixa_varios_titulos_cp.Size = New System.Drawing.Size(206, 17)
        Me.chk_baixa_varios_titulos_cp.TabIndex = 26
        Me.chk_baixa_varios_titulos_cp.Text = "Baixa de Vários Titulos Contas a Pagar"
        Me.chk_baixa_varios_titulos_cp.UseVisualStyleBackColor = True
        '
        'chk_relacao_fornecedor
        '
        Me.chk_relacao_fornecedor.AutoSize = True
        Me.chk_relacao_fornecedor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_relacao_fornecedor.Location = New System.Drawing.Point(55, 133)
        Me.chk_relacao_fornecedor.Name = "chk_relacao_fornecedor"
        Me.chk_relacao_fornecedor.Size = New System.Drawing.Size(135, 17)
        Me.chk_relacao_fornecedor.TabIndex = 25
        Me.chk_relacao_fornecedor.Text = "Relação de Fornecedor"
        Me.chk_relacao_fornecedor.UseVisualStyleBackColor = True
        '
        'chk_pesquisa_titulo_fornecedor
        '
        Me.chk_pesquisa_titulo_fornecedor.AutoSize = True
        Me.chk_pesquisa_titulo_fornecedor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesquisa_titulo_fornecedor.Location = New System.Drawing.Point(55, 109)
        Me.chk_pesquisa_titulo_fornecedor.Name = "chk_pesquisa_titulo_fornecedor"
        Me.chk_pesquisa_titulo_fornecedor.Size = New System.Drawing.Size(172, 17)
        Me.chk_pesquisa_titulo_fornecedor.TabIndex = 20
        Me.chk_pesquisa_titulo_fornecedor.Text = "Pesquisa Titulos do Fornecedor"
        Me.chk_pesquisa_titulo_fornecedor.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.chk_tipo_despesa)
        Me.TabPage5.Controls.Add(Me.chk_rel_fluxo_caixa)
        Me.TabPage5.Controls.Add(Me.chk_relacao_receita_despesa)
        Me.TabPage5.Controls.Add(Me.chk_cadastro_banco)
        Me.TabPage5.Controls.Add(Me.chk_conta_contabil)
        Me.TabPage5.Controls.Add(Me.chk_lancamento_conta_corrente)
        Me.TabPage5.Controls.Add(Me.chk_relacao_saldo_conta_corrente)
        Me.TabPage5.Controls.Add(Me.chk_cadastro_conta_corrente)
        Me.TabPage5.Controls.Add(Me.chk_historico_conta)
        Me.TabPage5.Controls.Add(Me.chk_cadastro_cheque_sem_fundos)
        Me.TabPage5.Controls.Add(Me.chk_relacao_extrato_conta_corrente)
        Me.TabPage5.Controls.Add(Me.chk_lancamento_cheque_compensado)
        Me.TabPage5.Controls.Add(Me.chk_relacao_cheque_compensar)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(984, 380)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Controle Bancário"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'chk_tipo_despesa
        '
        Me.chk_tipo_despesa.AutoSize = True
        Me.chk_tipo_despesa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_tipo_despesa.Location = New System.Drawing.Point(54, 113)
        Me.chk_tipo_despesa.Name = "chk_tipo_despesa"
        Me.chk_tipo_despesa.Size = New System.Drawing.Size(102, 17)
        Me.chk_tipo_despesa.TabIndex = 5
        Me.chk_tipo_despesa.Text = "Tipo de despesa"
        Me.chk_tipo_despesa.UseVisualStyleBackColor = True
        '
        'chk_rel_fluxo_caixa
        '
        Me.chk_rel_fluxo_caixa.AutoSize = True
        Me.chk_rel_fluxo_caixa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_rel_fluxo_caixa.Location = New System.Drawing.Point(54, 226)
        Me.chk_rel_fluxo_caixa.Name = "chk_rel_fluxo_caixa"
        Me.chk_rel_fluxo_caixa.Size = New System.Drawing.Size(146, 17)
        Me.chk_rel_fluxo_caixa.TabIndex = 13
        Me.chk_rel_fluxo_caixa.Text = "Relação de fluxo de caixa"
        Me.chk_rel_fluxo_caixa.UseVisualStyleBackColor = True
        '
        'chk_relacao_receita_despesa
        '
        Me.chk_relacao_receita_despesa.AutoSize = True
        Me.chk_relacao_receita_despesa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_relacao_receita_despesa.Location = New System.Drawing.Point(54, 202)
        Me.chk_relacao_receita_despesa.Name = "chk_relacao_receita_despesa"
        Me.chk_relacao_receita_despesa.Size = New System.Drawing.Size(182, 17)
        Me.chk_relacao_receita_despesa.TabIndex = 12
        Me.chk_relacao_receita_despesa.Text = "Relação de Receitas e Despesas"
        Me.chk_relacao_receita_despesa.UseVisualStyleBackColor = True
        '
        'chk_cadastro_banco
        '
        Me.chk_cadastro_banco.AutoSize = True
        Me.chk_cadastro_banco.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cadastro_banco.Location = New System.Drawing.Point(55, 20)
        Me.chk_cadastro_banco.Name = "chk_cadastro_banco"
        Me.chk_cadastro_banco.Size = New System.Drawing.Size(54, 17)
        Me.chk_cadastro_banco.TabIndex = 1
        Me.chk_cadastro_banco.Text = "Banco"
        Me.chk_cadastro_banco.UseVisualStyleBackColor = True
        '
        'chk_conta_contabil
        '
        Me.chk_conta_contabil.AutoSize = True
        Me.chk_conta_contabil.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_conta_contabil.Location = New System.Drawing.Point(54, 89)
        Me.chk_conta_contabil.Name = "chk_conta_contabil"
        Me.chk_conta_contabil.Size = New System.Drawing.Size(92, 17)
        Me.chk_conta_contabil.TabIndex = 4
        Me.chk_conta_contabil.Text = "Conta Contabil"
        Me.chk_conta_contabil.UseVisualStyleBackColor = True
        '
        'chk_lancamento_conta_corrente
        '
        Me.chk_lancamento_conta_corrente.AutoSize = True
        Me.chk_lancamento_conta_corrente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_lancamento_conta_corrente.Location = New System.Drawing.Point(54, 133)
        Me.chk_lancamento_conta_corrente.Name = "chk_lancamento_conta_corrente"
        Me.chk_lancamento_conta_corrente.Size = New System.Drawing.Size(173, 17)
        Me.chk_lancamento_conta_corrente.TabIndex = 6
        Me.chk_lancamento_conta_corrente.Text = "Lançamento em Conta Corrente"
        Me.chk_lancamento_conta_corrente.UseVisualStyleBackColor = True
        '
        'chk_relacao_saldo_conta_corrente
        '
        Me.chk_relacao_saldo_conta_corrente.AutoSize = True
        Me.chk_relacao_saldo_conta_corrente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_relacao_saldo_conta_corrente.Location = New System.Drawing.Point(54, 156)
        Me.chk_relacao_saldo_conta_corrente.Name = "chk_relacao_saldo_conta_corrente"
        Me.chk_relacao_saldo_conta_corrente.Size = New System.Drawing.Size(210, 17)
        Me.chk_relacao_saldo_conta_corrente.TabIndex = 9
        Me.chk_relacao_saldo_conta_corrente.Text = "Relação do (s) Saldo (s) Conta Corrente"
        Me.chk_relacao_saldo_conta_corrente.UseVisualStyleBackColor = True
        '
        'chk_cadastro_conta_corrente
        '
        Me.chk_cadastro_conta_corrente.AutoSize = True
        Me.chk_cadastro_conta_corrente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cadastro_conta_corrente.Location = New System.Drawing.Point(54, 43)
        Me.chk_cadastro_conta_corrente.Name = "chk_cadastro_conta_corrente"
        Me.chk_cadastro_conta_corrente.Size = New System.Drawing.Size(94, 17)
        Me.chk_cadastro_conta_corrente.TabIndex = 2
        Me.chk_cadastro_conta_corrente.Text = "Conta Corrente"
        Me.chk_cadastro_conta_corrente.UseVisualStyleBackColor = True
        '
        'chk_historico_conta
        '
        Me.chk_historico_conta.AutoSize = True
        Me.chk_historico_conta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_historico_conta.Location = New System.Drawing.Point(54, 66)
        Me.chk_historico_conta.Name = "chk_historico_conta"
        Me.chk_historico_conta.Size = New System.Drawing.Size(112, 17)
        Me.chk_historico_conta.TabIndex = 3
        Me.chk_historico_conta.Text = "Conta de resultado"
        Me.chk_historico_conta.UseVisualStyleBackColor = True
        '
        'chk_cadastro_cheque_sem_fundos
        '
        Me.chk_cadastro_cheque_sem_fundos.AutoSize = True
        Me.chk_cadastro_cheque_sem_fundos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cadastro_cheque_sem_fundos.Location = New System.Drawing.Point(309, 156)
        Me.chk_cadastro_cheque_sem_fundos.Name = "chk_cadastro_cheque_sem_fundos"
        Me.chk_cadastro_cheque_sem_fundos.Size = New System.Drawing.Size(175, 17)
        Me.chk_cadastro_cheque_sem_fundos.TabIndex = 8
        Me.chk_cadastro_cheque_sem_fundos.Tag = ""
        Me.chk_cadastro_cheque_sem_fundos.Text = "Cadastro de Cheque sem Fundo"
        Me.chk_cadastro_cheque_sem_fundos.UseVisualStyleBackColor = True
        Me.chk_cadastro_cheque_sem_fundos.Visible = False
        '
        'chk_relacao_extrato_conta_corrente
        '
        Me.chk_relacao_extrato_conta_corrente.AutoSize = True
        Me.chk_relacao_extrato_conta_corrente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_relacao_extrato_conta_corrente.Location = New System.Drawing.Point(54, 179)
        Me.chk_relacao_extrato_conta_corrente.Name = "chk_relacao_extrato_conta_corrente"
        Me.chk_relacao_extrato_conta_corrente.Size = New System.Drawing.Size(203, 17)
        Me.chk_relacao_extrato_conta_corrente.TabIndex = 10
        Me.chk_relacao_extrato_conta_corrente.Text = "Relação de Extrato de Conta Corrente"
        Me.chk_relacao_extrato_conta_corrente.UseVisualStyleBackColor = True
        '
        'chk_lancamento_cheque_compensado
        '
        Me.chk_lancamento_cheque_compensado.AutoSize = True
        Me.chk_lancamento_cheque_compensado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_lancamento_cheque_compensado.Location = New System.Drawing.Point(311, 133)
        Me.chk_lancamento_cheque_compensado.Name = "chk_lancamento_cheque_compensado"
        Me.chk_lancamento_cheque_compensado.Size = New System.Drawing.Size(230, 17)
        Me.chk_lancamento_cheque_compensado.TabIndex = 7
        Me.chk_lancamento_cheque_compensado.Text = "Lançamento de Cheque (s) Compensado (s)"
        Me.chk_lancamento_cheque_compensado.UseVisualStyleBackColor = True
        Me.chk_lancamento_cheque_compensado.Visible = False
        '
        'chk_relacao_cheque_compensar
        '
        Me.chk_relacao_cheque_compensar.AutoSize = True
        Me.chk_relacao_cheque_compensar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_relacao_cheque_compensar.Location = New System.Drawing.Point(309, 179)
        Me.chk_relacao_cheque_compensar.Name = "chk_relacao_cheque_compensar"
        Me.chk_relacao_cheque_compensar.Size = New System.Drawing.Size(183, 17)
        Me.chk_relacao_cheque_compensar.TabIndex = 11
        Me.chk_relacao_cheque_compensar.Text = "Relação de Cheque a Compensar"
        Me.chk_relacao_cheque_compensar.UseVisualStyleBackColor = True
        Me.chk_relacao_cheque_compensar.Visible = False
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.chk_pesquisa_aniversariante)
        Me.TabPage6.Controls.Add(Me.chk_pesq_acompanha_atendimento)
        Me.TabPage6.Controls.Add(Me.chk_astec_c_zero)
        Me.TabPage6.Controls.Add(Me.chk_rel_comissoes_externas)
        Me.TabPage6.Controls.Add(Me.chk_rel_orcamento)
        Me.TabPage6.Controls.Add(Me.chk_lista_casamento)
        Me.TabPage6.Controls.Add(Me.chk_comparativo_venda)
        Me.TabPage6.Controls.Add(Me.chk_rel_pos_venda)
        Me.TabPage6.Controls.Add(Me.chk_rel_atendimento_medicao)
        Me.TabPage6.Controls.Add(Me.chk_excluir_venda)
        Me.TabPage6.Controls.Add(Me.chk_relacao_vendas)
        Me.TabPage6.Controls.Add(Me.chk_configura_venda)
        Me.TabPage6.Controls.Add(Me.chk_vender)
        Me.TabPage6.Controls.Add(Me.chk_relacao_produtos_vendidos)
        Me.TabPage6.Controls.Add(Me.chk_cadastro_atendimento)
        Me.TabPage6.Controls.Add(Me.chk_relacao_vales_excluidos)
        Me.TabPage6.Controls.Add(Me.chk_relacao_vendas_clientes)
        Me.TabPage6.Controls.Add(Me.chk_pos_venda)
        Me.TabPage6.Controls.Add(Me.chk_relacao_atendimento)
        Me.TabPage6.Controls.Add(Me.chk_relacao_comissao)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(984, 380)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Comercial"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'chk_pesquisa_aniversariante
        '
        Me.chk_pesquisa_aniversariante.AutoSize = True
        Me.chk_pesquisa_aniversariante.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesquisa_aniversariante.Location = New System.Drawing.Point(531, 97)
        Me.chk_pesquisa_aniversariante.Name = "chk_pesquisa_aniversariante"
        Me.chk_pesquisa_aniversariante.Size = New System.Drawing.Size(136, 17)
        Me.chk_pesquisa_aniversariante.TabIndex = 47
        Me.chk_pesquisa_aniversariante.Text = "Pesquisa Aniversariante"
        Me.chk_pesquisa_aniversariante.UseVisualStyleBackColor = True
        '
        'chk_pesq_acompanha_atendimento
        '
        Me.chk_pesq_acompanha_atendimento.AutoSize = True
        Me.chk_pesq_acompanha_atendimento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesq_acompanha_atendimento.Location = New System.Drawing.Point(55, 340)
        Me.chk_pesq_acompanha_atendimento.Name = "chk_pesq_acompanha_atendimento"
        Me.chk_pesq_acompanha_atendimento.Size = New System.Drawing.Size(232, 17)
        Me.chk_pesq_acompanha_atendimento.TabIndex = 46
        Me.chk_pesq_acompanha_atendimento.Text = "Pesquisa Acompanhamento de Atendimento"
        Me.chk_pesq_acompanha_atendimento.UseVisualStyleBackColor = True
        '
        'chk_astec_c_zero
        '
        Me.chk_astec_c_zero.AutoSize = True
        Me.chk_astec_c_zero.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_astec_c_zero.Location = New System.Drawing.Point(531, 74)
        Me.chk_astec_c_zero.Name = "chk_astec_c_zero"
        Me.chk_astec_c_zero.Size = New System.Drawing.Size(176, 17)
        Me.chk_astec_c_zero.TabIndex = 45
        Me.chk_astec_c_zero.Text = "Permite assistência sem código?"
        Me.chk_astec_c_zero.UseVisualStyleBackColor = True
        '
        'chk_rel_comissoes_externas
        '
        Me.chk_rel_comissoes_externas.AutoSize = True
        Me.chk_rel_comissoes_externas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_rel_comissoes_externas.Location = New System.Drawing.Point(55, 224)
        Me.chk_rel_comissoes_externas.Name = "chk_rel_comissoes_externas"
        Me.chk_rel_comissoes_externas.Size = New System.Drawing.Size(173, 17)
        Me.chk_rel_comissoes_externas.TabIndex = 44
        Me.chk_rel_comissoes_externas.Text = "Relação de comissões externas"
        Me.chk_rel_comissoes_externas.UseVisualStyleBackColor = True
        '
        'chk_rel_orcamento
        '
        Me.chk_rel_orcamento.AutoSize = True
        Me.chk_rel_orcamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_rel_orcamento.Location = New System.Drawing.Point(55, 132)
        Me.chk_rel_orcamento.Name = "chk_rel_orcamento"
        Me.chk_rel_orcamento.Size = New System.Drawing.Size(131, 17)
        Me.chk_rel_orcamento.TabIndex = 43
        Me.chk_rel_orcamento.Text = "Relação de orçamento"
        Me.chk_rel_orcamento.UseVisualStyleBackColor = True
        '
        'chk_lista_casamento
        '
        Me.chk_lista_casamento.AutoSize = True
        Me.chk_lista_casamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_lista_casamento.Location = New System.Drawing.Point(760, 224)
        Me.chk_lista_casamento.Name = "chk_lista_casamento"
        Me.chk_lista_casamento.Size = New System.Drawing.Size(115, 17)
        Me.chk_lista_casamento.TabIndex = 41
        Me.chk_lista_casamento.Text = "Lista de casamento"
        Me.chk_lista_casamento.UseVisualStyleBackColor = True
        Me.chk_lista_casamento.Visible = False
        '
        'chk_comparativo_venda
        '
        Me.chk_comparativo_venda.AutoSize = True
        Me.chk_comparativo_venda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_comparativo_venda.Location = New System.Drawing.Point(55, 316)
        Me.chk_comparativo_venda.Name = "chk_comparativo_venda"
        Me.chk_comparativo_venda.Size = New System.Drawing.Size(135, 17)
        Me.chk_comparativo_venda.TabIndex = 40
        Me.chk_comparativo_venda.Text = "Comparativo de vendas"
        Me.chk_comparativo_venda.UseVisualStyleBackColor = True
        '
        'chk_rel_pos_venda
        '
        Me.chk_rel_pos_venda.AutoSize = True
        Me.chk_rel_pos_venda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_rel_pos_venda.Location = New System.Drawing.Point(55, 293)
        Me.chk_rel_pos_venda.Name = "chk_rel_pos_venda"
        Me.chk_rel_pos_venda.Size = New System.Drawing.Size(131, 17)
        Me.chk_rel_pos_venda.TabIndex = 39
        Me.chk_rel_pos_venda.Text = "Relação de pós venda"
        Me.chk_rel_pos_venda.UseVisualStyleBackColor = True
        '
        'chk_rel_atendimento_medicao
        '
        Me.chk_rel_atendimento_medicao.AutoSize = True
        Me.chk_rel_atendimento_medicao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_rel_atendimento_medicao.Location = New System.Drawing.Point(55, 270)
        Me.chk_rel_atendimento_medicao.Name = "chk_rel_atendimento_medicao"
        Me.chk_rel_atendimento_medicao.Size = New System.Drawing.Size(194, 17)
        Me.chk_rel_atendimento_medicao.TabIndex = 38
        Me.chk_rel_atendimento_medicao.Text = "Relação de medições a serem feitas"
        Me.chk_rel_atendimento_medicao.UseVisualStyleBackColor = True
        '
        'chk_excluir_venda
        '
        Me.chk_excluir_venda.AutoSize = True
        Me.chk_excluir_venda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_excluir_venda.Location = New System.Drawing.Point(55, 63)
        Me.chk_excluir_venda.Name = "chk_excluir_venda"
        Me.chk_excluir_venda.Size = New System.Drawing.Size(88, 17)
        Me.chk_excluir_venda.TabIndex = 36
        Me.chk_excluir_venda.Text = "Excluir Venda"
        Me.chk_excluir_venda.UseVisualStyleBackColor = True
        '
        'chk_relacao_vendas
        '
        Me.chk_relacao_vendas.AutoSize = True
        Me.chk_relacao_vendas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_relacao_vendas.Location = New System.Drawing.Point(55, 155)
        Me.chk_relacao_vendas.Name = "chk_relacao_vendas"
        Me.chk_relacao_vendas.Size = New System.Drawing.Size(117, 17)
        Me.chk_relacao_vendas.TabIndex = 35
        Me.chk_relacao_vendas.Text = "Relação de Vendas"
        Me.chk_relacao_vendas.UseVisualStyleBackColor = True
        '
        'chk_configura_venda
        '
        Me.chk_configura_venda.AutoSize = True
        Me.chk_configura_venda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_configura_venda.Location = New System.Drawing.Point(55, 17)
        Me.chk_configura_venda.Name = "chk_configura_venda"
        Me.chk_configura_venda.Size = New System.Drawing.Size(114, 17)
        Me.chk_configura_venda.TabIndex = 34
        Me.chk_configura_venda.Text = "Assistência técnica"
        Me.chk_configura_venda.UseVisualStyleBackColor = True
        '
        'chk_vender
        '
        Me.chk_vender.AutoSize = True
        Me.chk_vender.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_vender.Location = New System.Drawing.Point(531, 50)
        Me.chk_vender.Name = "chk_vender"
        Me.chk_vender.Size = New System.Drawing.Size(57, 17)
        Me.chk_vender.TabIndex = 33
        Me.chk_vender.Text = "Vender"
        Me.chk_vender.UseVisualStyleBackColor = True
        Me.chk_vender.Visible = False
        '
        'chk_relacao_produtos_vendidos
        '
        Me.chk_relacao_produtos_vendidos.AutoSize = True
        Me.chk_relacao_produtos_vendidos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_relacao_produtos_vendidos.Location = New System.Drawing.Point(55, 247)
        Me.chk_relacao_produtos_vendidos.Name = "chk_relacao_produtos_vendidos"
        Me.chk_relacao_produtos_vendidos.Size = New System.Drawing.Size(170, 17)
        Me.chk_relacao_produtos_vendidos.TabIndex = 32
        Me.chk_relacao_produtos_vendidos.Text = "Relação de Produtos Vendidos"
        Me.chk_relacao_produtos_vendidos.UseVisualStyleBackColor = True
        '
        'chk_cadastro_atendimento
        '
        Me.chk_cadastro_atendimento.AutoSize = True
        Me.chk_cadastro_atendimento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cadastro_atendimento.Location = New System.Drawing.Point(531, 27)
        Me.chk_cadastro_atendimento.Name = "chk_cadastro_atendimento"
        Me.chk_cadastro_atendimento.Size = New System.Drawing.Size(82, 17)
        Me.chk_cadastro_atendimento.TabIndex = 31
        Me.chk_cadastro_atendimento.Text = "Atendimento"
        Me.chk_cadastro_atendimento.UseVisualStyleBackColor = True
        Me.chk_cadastro_atendimento.Visible = False
        '
        'chk_relacao_vales_excluidos
        '
        Me.chk_relacao_vales_excluidos.AutoSize = True
        Me.chk_relacao_vales_excluidos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_relacao_vales_excluidos.Location = New System.Drawing.Point(55, 86)
        Me.chk_relacao_vales_excluidos.Name = "chk_relacao_vales_excluidos"
        Me.chk_relacao_vales_excluidos.Size = New System.Drawing.Size(165, 17)
        Me.chk_relacao_vales_excluidos.TabIndex = 28
        Me.chk_relacao_vales_excluidos.Text = "Relação de Vendas Excluidos"
        Me.chk_relacao_vales_excluidos.UseVisualStyleBackColor = True
        '
        'chk_relacao_vendas_clientes
        '
        Me.chk_relacao_vendas_clientes.AutoSize = True
        Me.chk_relacao_vendas_clientes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_relacao_vendas_clientes.Location = New System.Drawing.Point(55, 178)
        Me.chk_relacao_vendas_clientes.Name = "chk_relacao_vendas_clientes"
        Me.chk_relacao_vendas_clientes.Size = New System.Drawing.Size(184, 17)
        Me.chk_relacao_vendas_clientes.TabIndex = 27
        Me.chk_relacao_vendas_clientes.Text = "Relação de Vendas de um Cliente"
        Me.chk_relacao_vendas_clientes.UseVisualStyleBackColor = True
        '
        'chk_pos_venda
        '
        Me.chk_pos_venda.AutoSize = True
        Me.chk_pos_venda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pos_venda.Location = New System.Drawing.Point(55, 40)
        Me.chk_pos_venda.Name = "chk_pos_venda"
        Me.chk_pos_venda.Size = New System.Drawing.Size(81, 17)
        Me.chk_pos_venda.TabIndex = 26
        Me.chk_pos_venda.Text = "Pós - Venda"
        Me.chk_pos_venda.UseVisualStyleBackColor = True
        '
        'chk_relacao_atendimento
        '
        Me.chk_relacao_atendimento.AutoSize = True
        Me.chk_relacao_atendimento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_relacao_atendimento.Location = New System.Drawing.Point(55, 109)
        Me.chk_relacao_atendimento.Name = "chk_relacao_atendimento"
        Me.chk_relacao_atendimento.Size = New System.Drawing.Size(145, 17)
        Me.chk_relacao_atendimento.TabIndex = 24
        Me.chk_relacao_atendimento.Text = "Relação de Atendimentos"
        Me.chk_relacao_atendimento.UseVisualStyleBackColor = True
        '
        'chk_relacao_comissao
        '
        Me.chk_relacao_comissao.AutoSize = True
        Me.chk_relacao_comissao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_relacao_comissao.Location = New System.Drawing.Point(55, 201)
        Me.chk_relacao_comissao.Name = "chk_relacao_comissao"
        Me.chk_relacao_comissao.Size = New System.Drawing.Size(129, 17)
        Me.chk_relacao_comissao.TabIndex = 22
        Me.chk_relacao_comissao.Text = "Relação de Comissão "
        Me.chk_relacao_comissao.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.chk_rel_nfe_saida)
        Me.TabPage7.Controls.Add(Me.chk_rel_nfe_entrada)
        Me.TabPage7.Controls.Add(Me.chk_nfe_saida)
        Me.TabPage7.Controls.Add(Me.chk_nota_fiscal_entrada)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(984, 380)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Nota fiscal"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'chk_rel_nfe_saida
        '
        Me.chk_rel_nfe_saida.AutoSize = True
        Me.chk_rel_nfe_saida.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_rel_nfe_saida.Location = New System.Drawing.Point(449, 41)
        Me.chk_rel_nfe_saida.Name = "chk_rel_nfe_saida"
        Me.chk_rel_nfe_saida.Size = New System.Drawing.Size(145, 17)
        Me.chk_rel_nfe_saida.TabIndex = 3
        Me.chk_rel_nfe_saida.Text = "Relação de NFE de saida"
        Me.chk_rel_nfe_saida.UseVisualStyleBackColor = True
        '
        'chk_rel_nfe_entrada
        '
        Me.chk_rel_nfe_entrada.AutoSize = True
        Me.chk_rel_nfe_entrada.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_rel_nfe_entrada.Location = New System.Drawing.Point(58, 41)
        Me.chk_rel_nfe_entrada.Name = "chk_rel_nfe_entrada"
        Me.chk_rel_nfe_entrada.Size = New System.Drawing.Size(156, 17)
        Me.chk_rel_nfe_entrada.TabIndex = 1
        Me.chk_rel_nfe_entrada.Text = "Relação de NFE de entrada"
        Me.chk_rel_nfe_entrada.UseVisualStyleBackColor = True
        '
        'chk_nfe_saida
        '
        Me.chk_nfe_saida.AutoSize = True
        Me.chk_nfe_saida.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_nfe_saida.Location = New System.Drawing.Point(449, 17)
        Me.chk_nfe_saida.Name = "chk_nfe_saida"
        Me.chk_nfe_saida.Size = New System.Drawing.Size(73, 17)
        Me.chk_nfe_saida.TabIndex = 2
        Me.chk_nfe_saida.Text = "NFe Saida"
        Me.chk_nfe_saida.UseVisualStyleBackColor = True
        '
        'chk_nota_fiscal_entrada
        '
        Me.chk_nota_fiscal_entrada.AutoSize = True
        Me.chk_nota_fiscal_entrada.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_nota_fiscal_entrada.Location = New System.Drawing.Point(58, 17)
        Me.chk_nota_fiscal_entrada.Name = "chk_nota_fiscal_entrada"
        Me.chk_nota_fiscal_entrada.Size = New System.Drawing.Size(131, 17)
        Me.chk_nota_fiscal_entrada.TabIndex = 0
        Me.chk_nota_fiscal_entrada.Text = "Nota Fiscal de Entrada"
        Me.chk_nota_fiscal_entrada.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.chk_cartao_ponto)
        Me.TabPage8.Controls.Add(Me.chk_rel_saida_funcionario)
        Me.TabPage8.Controls.Add(Me.chk_cad_montar_pagamento)
        Me.TabPage8.Controls.Add(Me.chk_cad_horas_extras)
        Me.TabPage8.Controls.Add(Me.chk_cad_falta_funcionario)
        Me.TabPage8.Controls.Add(Me.chk_producao_funcionario)
        Me.TabPage8.Controls.Add(Me.chk_pesq_vale_funcionario)
        Me.TabPage8.Controls.Add(Me.chk_cad_vale_funcionario)
        Me.TabPage8.Controls.Add(Me.chk_permissao)
        Me.TabPage8.Controls.Add(Me.chk_observacao_usuario)
        Me.TabPage8.Controls.Add(Me.chk_cadastro_funcionario)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(984, 380)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Dept.Pessoal"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'chk_cartao_ponto
        '
        Me.chk_cartao_ponto.AutoSize = True
        Me.chk_cartao_ponto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cartao_ponto.Location = New System.Drawing.Point(55, 226)
        Me.chk_cartao_ponto.Name = "chk_cartao_ponto"
        Me.chk_cartao_ponto.Size = New System.Drawing.Size(85, 17)
        Me.chk_cartao_ponto.TabIndex = 12
        Me.chk_cartao_ponto.Text = "Cartão Ponto"
        Me.chk_cartao_ponto.UseVisualStyleBackColor = True
        '
        'chk_rel_saida_funcionario
        '
        Me.chk_rel_saida_funcionario.AutoSize = True
        Me.chk_rel_saida_funcionario.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_rel_saida_funcionario.Location = New System.Drawing.Point(55, 202)
        Me.chk_rel_saida_funcionario.Name = "chk_rel_saida_funcionario"
        Me.chk_rel_saida_funcionario.Size = New System.Drawing.Size(188, 17)
        Me.chk_rel_saida_funcionario.TabIndex = 11
        Me.chk_rel_saida_funcionario.Text = "Relação de saídas de funcionários"
        Me.chk_rel_saida_funcionario.UseVisualStyleBackColor = True
        '
        'chk_cad_montar_pagamento
        '
        Me.chk_cad_montar_pagamento.AutoSize = True
        Me.chk_cad_montar_pagamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cad_montar_pagamento.Location = New System.Drawing.Point(55, 273)
        Me.chk_cad_montar_pagamento.Name = "chk_cad_montar_pagamento"
        Me.chk_cad_montar_pagamento.Size = New System.Drawing.Size(145, 17)
        Me.chk_cad_montar_pagamento.TabIndex = 10
        Me.chk_cad_montar_pagamento.Text = "Montagem de Pagamento"
        Me.chk_cad_montar_pagamento.UseVisualStyleBackColor = True
        Me.chk_cad_montar_pagamento.Visible = False
        '
        'chk_cad_horas_extras
        '
        Me.chk_cad_horas_extras.AutoSize = True
        Me.chk_cad_horas_extras.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cad_horas_extras.Location = New System.Drawing.Point(55, 179)
        Me.chk_cad_horas_extras.Name = "chk_cad_horas_extras"
        Me.chk_cad_horas_extras.Size = New System.Drawing.Size(160, 17)
        Me.chk_cad_horas_extras.TabIndex = 9
        Me.chk_cad_horas_extras.Text = "Lançamento de Horas Extras"
        Me.chk_cad_horas_extras.UseVisualStyleBackColor = True
        '
        'chk_cad_falta_funcionario
        '
        Me.chk_cad_falta_funcionario.AutoSize = True
        Me.chk_cad_falta_funcionario.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cad_falta_funcionario.Location = New System.Drawing.Point(55, 156)
        Me.chk_cad_falta_funcionario.Name = "chk_cad_falta_funcionario"
        Me.chk_cad_falta_funcionario.Size = New System.Drawing.Size(211, 17)
        Me.chk_cad_falta_funcionario.TabIndex = 8
        Me.chk_cad_falta_funcionario.Text = "Lançamento de Faltas dos Funcionários"
        Me.chk_cad_falta_funcionario.UseVisualStyleBackColor = True
        '
        'chk_producao_funcionario
        '
        Me.chk_producao_funcionario.AutoSize = True
        Me.chk_producao_funcionario.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_producao_funcionario.Location = New System.Drawing.Point(55, 133)
        Me.chk_producao_funcionario.Name = "chk_producao_funcionario"
        Me.chk_producao_funcionario.Size = New System.Drawing.Size(185, 17)
        Me.chk_producao_funcionario.TabIndex = 7
        Me.chk_producao_funcionario.Text = "Pesquisa Produção de funcionário"
        Me.chk_producao_funcionario.UseVisualStyleBackColor = True
        '
        'chk_pesq_vale_funcionario
        '
        Me.chk_pesq_vale_funcionario.AutoSize = True
        Me.chk_pesq_vale_funcionario.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesq_vale_funcionario.Location = New System.Drawing.Point(55, 110)
        Me.chk_pesq_vale_funcionario.Name = "chk_pesq_vale_funcionario"
        Me.chk_pesq_vale_funcionario.Size = New System.Drawing.Size(191, 17)
        Me.chk_pesq_vale_funcionario.TabIndex = 6
        Me.chk_pesq_vale_funcionario.Text = "Pesquisa/Relatório vale funcionário"
        Me.chk_pesq_vale_funcionario.UseVisualStyleBackColor = True
        '
        'chk_cad_vale_funcionario
        '
        Me.chk_cad_vale_funcionario.AutoSize = True
        Me.chk_cad_vale_funcionario.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cad_vale_funcionario.Location = New System.Drawing.Point(55, 86)
        Me.chk_cad_vale_funcionario.Name = "chk_cad_vale_funcionario"
        Me.chk_cad_vale_funcionario.Size = New System.Drawing.Size(139, 17)
        Me.chk_cad_vale_funcionario.TabIndex = 5
        Me.chk_cad_vale_funcionario.Text = "Cad Vale de Funcionário"
        Me.chk_cad_vale_funcionario.UseVisualStyleBackColor = True
        '
        'chk_permissao
        '
        Me.chk_permissao.AutoSize = True
        Me.chk_permissao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_permissao.Location = New System.Drawing.Point(55, 40)
        Me.chk_permissao.Name = "chk_permissao"
        Me.chk_permissao.Size = New System.Drawing.Size(71, 17)
        Me.chk_permissao.TabIndex = 4
        Me.chk_permissao.Text = "Permissão"
        Me.chk_permissao.UseVisualStyleBackColor = True
        '
        'chk_observacao_usuario
        '
        Me.chk_observacao_usuario.AutoSize = True
        Me.chk_observacao_usuario.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_observacao_usuario.Location = New System.Drawing.Point(55, 63)
        Me.chk_observacao_usuario.Name = "chk_observacao_usuario"
        Me.chk_observacao_usuario.Size = New System.Drawing.Size(120, 17)
        Me.chk_observacao_usuario.TabIndex = 3
        Me.chk_observacao_usuario.Text = "Observação Usuário"
        Me.chk_observacao_usuario.UseVisualStyleBackColor = True
        '
        'chk_cadastro_funcionario
        '
        Me.chk_cadastro_funcionario.AutoSize = True
        Me.chk_cadastro_funcionario.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cadastro_funcionario.Location = New System.Drawing.Point(55, 17)
        Me.chk_cadastro_funcionario.Name = "chk_cadastro_funcionario"
        Me.chk_cadastro_funcionario.Size = New System.Drawing.Size(83, 17)
        Me.chk_cadastro_funcionario.TabIndex = 0
        Me.chk_cadastro_funcionario.Text = "Funcionários"
        Me.chk_cadastro_funcionario.UseVisualStyleBackColor = True
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.chk_importar_romaneio)
        Me.TabPage9.Controls.Add(Me.chk_relacao_requisicao_compra)
        Me.TabPage9.Controls.Add(Me.chk_requisicao_compra)
        Me.TabPage9.Controls.Add(Me.chk_relacao_ordem_serviço)
        Me.TabPage9.Controls.Add(Me.chk_relacao_custo_adicional)
        Me.TabPage9.Controls.Add(Me.chk_relacao_entrega_agendada)
        Me.TabPage9.Controls.Add(Me.chk_custo_adicional)
        Me.TabPage9.Controls.Add(Me.chk_acompanhamento_venda)
        Me.TabPage9.Controls.Add(Me.chk_revisao_projeto)
        Me.TabPage9.Controls.Add(Me.chk_rel_ordem_montagem)
        Me.TabPage9.Controls.Add(Me.chk_rel_pedido_fabrica)
        Me.TabPage9.Controls.Add(Me.chk_data_pedido_fabrica)
        Me.TabPage9.Controls.Add(Me.chk_perca_produto)
        Me.TabPage9.Controls.Add(Me.chk_lista_produto_perdido)
        Me.TabPage9.Controls.Add(Me.chk_equipe_montagem)
        Me.TabPage9.Controls.Add(Me.chk_controle_montagem)
        Me.TabPage9.Controls.Add(Me.chk_recibo_entrega_mercadoria)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(984, 380)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "Operacional"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'chk_importar_romaneio
        '
        Me.chk_importar_romaneio.AutoSize = True
        Me.chk_importar_romaneio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_importar_romaneio.Location = New System.Drawing.Point(308, 43)
        Me.chk_importar_romaneio.Name = "chk_importar_romaneio"
        Me.chk_importar_romaneio.Size = New System.Drawing.Size(112, 17)
        Me.chk_importar_romaneio.TabIndex = 44
        Me.chk_importar_romaneio.Text = "Importar Romaneio"
        Me.chk_importar_romaneio.UseVisualStyleBackColor = True
        '
        'chk_relacao_requisicao_compra
        '
        Me.chk_relacao_requisicao_compra.AutoSize = True
        Me.chk_relacao_requisicao_compra.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_relacao_requisicao_compra.Location = New System.Drawing.Point(55, 319)
        Me.chk_relacao_requisicao_compra.Name = "chk_relacao_requisicao_compra"
        Me.chk_relacao_requisicao_compra.Size = New System.Drawing.Size(182, 17)
        Me.chk_relacao_requisicao_compra.TabIndex = 43
        Me.chk_relacao_requisicao_compra.Text = "Relação de requisição de compra"
        Me.chk_relacao_requisicao_compra.UseVisualStyleBackColor = True
        '
        'chk_requisicao_compra
        '
        Me.chk_requisicao_compra.AutoSize = True
        Me.chk_requisicao_compra.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_requisicao_compra.Location = New System.Drawing.Point(55, 295)
        Me.chk_requisicao_compra.Name = "chk_requisicao_compra"
        Me.chk_requisicao_compra.Size = New System.Drawing.Size(129, 17)
        Me.chk_requisicao_compra.TabIndex = 42
        Me.chk_requisicao_compra.Text = "Requisição de compra"
        Me.chk_requisicao_compra.UseVisualStyleBackColor = True
        '
        'chk_relacao_ordem_serviço
        '
        Me.chk_relacao_ordem_serviço.AutoSize = True
        Me.chk_relacao_ordem_serviço.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_relacao_ordem_serviço.Location = New System.Drawing.Point(55, 272)
        Me.chk_relacao_ordem_serviço.Name = "chk_relacao_ordem_serviço"
        Me.chk_relacao_ordem_serviço.Size = New System.Drawing.Size(166, 17)
        Me.chk_relacao_ordem_serviço.TabIndex = 41
        Me.chk_relacao_ordem_serviço.Text = "Relação de Ordem de Serviço"
        Me.chk_relacao_ordem_serviço.UseVisualStyleBackColor = True
        '
        'chk_relacao_custo_adicional
        '
        Me.chk_relacao_custo_adicional.AutoSize = True
        Me.chk_relacao_custo_adicional.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_relacao_custo_adicional.Location = New System.Drawing.Point(55, 249)
        Me.chk_relacao_custo_adicional.Name = "chk_relacao_custo_adicional"
        Me.chk_relacao_custo_adicional.Size = New System.Drawing.Size(154, 17)
        Me.chk_relacao_custo_adicional.TabIndex = 40
        Me.chk_relacao_custo_adicional.Text = "Relação de Custo Adicional"
        Me.chk_relacao_custo_adicional.UseVisualStyleBackColor = True
        '
        'chk_relacao_entrega_agendada
        '
        Me.chk_relacao_entrega_agendada.AutoSize = True
        Me.chk_relacao_entrega_agendada.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_relacao_entrega_agendada.Location = New System.Drawing.Point(55, 226)
        Me.chk_relacao_entrega_agendada.Name = "chk_relacao_entrega_agendada"
        Me.chk_relacao_entrega_agendada.Size = New System.Drawing.Size(180, 17)
        Me.chk_relacao_entrega_agendada.TabIndex = 39
        Me.chk_relacao_entrega_agendada.Text = "Relação de Entregas Agendadas"
        Me.chk_relacao_entrega_agendada.UseVisualStyleBackColor = True
        '
        'chk_custo_adicional
        '
        Me.chk_custo_adicional.AutoSize = True
        Me.chk_custo_adicional.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_custo_adicional.Location = New System.Drawing.Point(55, 65)
        Me.chk_custo_adicional.Name = "chk_custo_adicional"
        Me.chk_custo_adicional.Size = New System.Drawing.Size(96, 17)
        Me.chk_custo_adicional.TabIndex = 38
        Me.chk_custo_adicional.Text = "Custo Adicional"
        Me.chk_custo_adicional.UseVisualStyleBackColor = True
        '
        'chk_acompanhamento_venda
        '
        Me.chk_acompanhamento_venda.AutoSize = True
        Me.chk_acompanhamento_venda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_acompanhamento_venda.Location = New System.Drawing.Point(55, 111)
        Me.chk_acompanhamento_venda.Name = "chk_acompanhamento_venda"
        Me.chk_acompanhamento_venda.Size = New System.Drawing.Size(142, 17)
        Me.chk_acompanhamento_venda.TabIndex = 10
        Me.chk_acompanhamento_venda.Text = "Acompanhamento venda"
        Me.chk_acompanhamento_venda.UseVisualStyleBackColor = True
        '
        'chk_revisao_projeto
        '
        Me.chk_revisao_projeto.AutoSize = True
        Me.chk_revisao_projeto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_revisao_projeto.Location = New System.Drawing.Point(308, 19)
        Me.chk_revisao_projeto.Name = "chk_revisao_projeto"
        Me.chk_revisao_projeto.Size = New System.Drawing.Size(97, 17)
        Me.chk_revisao_projeto.TabIndex = 9
        Me.chk_revisao_projeto.Text = "Revisão projeto"
        Me.chk_revisao_projeto.UseVisualStyleBackColor = True
        '
        'chk_rel_ordem_montagem
        '
        Me.chk_rel_ordem_montagem.AutoSize = True
        Me.chk_rel_ordem_montagem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_rel_ordem_montagem.Location = New System.Drawing.Point(55, 203)
        Me.chk_rel_ordem_montagem.Name = "chk_rel_ordem_montagem"
        Me.chk_rel_ordem_montagem.Size = New System.Drawing.Size(177, 17)
        Me.chk_rel_ordem_montagem.TabIndex = 8
        Me.chk_rel_ordem_montagem.Text = "Relação de ordem de montagem"
        Me.chk_rel_ordem_montagem.UseVisualStyleBackColor = True
        '
        'chk_rel_pedido_fabrica
        '
        Me.chk_rel_pedido_fabrica.AutoSize = True
        Me.chk_rel_pedido_fabrica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_rel_pedido_fabrica.Location = New System.Drawing.Point(55, 180)
        Me.chk_rel_pedido_fabrica.Name = "chk_rel_pedido_fabrica"
        Me.chk_rel_pedido_fabrica.Size = New System.Drawing.Size(162, 17)
        Me.chk_rel_pedido_fabrica.TabIndex = 7
        Me.chk_rel_pedido_fabrica.Text = "Relação de pedidos à fabrica"
        Me.chk_rel_pedido_fabrica.UseVisualStyleBackColor = True
        '
        'chk_data_pedido_fabrica
        '
        Me.chk_data_pedido_fabrica.AutoSize = True
        Me.chk_data_pedido_fabrica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_data_pedido_fabrica.Location = New System.Drawing.Point(55, 19)
        Me.chk_data_pedido_fabrica.Name = "chk_data_pedido_fabrica"
        Me.chk_data_pedido_fabrica.Size = New System.Drawing.Size(140, 17)
        Me.chk_data_pedido_fabrica.TabIndex = 6
        Me.chk_data_pedido_fabrica.Text = "Data de pedido à fábrica"
        Me.chk_data_pedido_fabrica.UseVisualStyleBackColor = True
        '
        'chk_perca_produto
        '
        Me.chk_perca_produto.AutoSize = True
        Me.chk_perca_produto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_perca_produto.Location = New System.Drawing.Point(55, 88)
        Me.chk_perca_produto.Name = "chk_perca_produto"
        Me.chk_perca_produto.Size = New System.Drawing.Size(106, 17)
        Me.chk_perca_produto.TabIndex = 5
        Me.chk_perca_produto.Text = "Perca de Produto"
        Me.chk_perca_produto.UseVisualStyleBackColor = True
        '
        'chk_lista_produto_perdido
        '
        Me.chk_lista_produto_perdido.AutoSize = True
        Me.chk_lista_produto_perdido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_lista_produto_perdido.Location = New System.Drawing.Point(55, 134)
        Me.chk_lista_produto_perdido.Name = "chk_lista_produto_perdido"
        Me.chk_lista_produto_perdido.Size = New System.Drawing.Size(149, 17)
        Me.chk_lista_produto_perdido.TabIndex = 4
        Me.chk_lista_produto_perdido.Text = "Lista de Produtos Perdidos"
        Me.chk_lista_produto_perdido.UseVisualStyleBackColor = True
        '
        'chk_equipe_montagem
        '
        Me.chk_equipe_montagem.AutoSize = True
        Me.chk_equipe_montagem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_equipe_montagem.Location = New System.Drawing.Point(654, 54)
        Me.chk_equipe_montagem.Name = "chk_equipe_montagem"
        Me.chk_equipe_montagem.Size = New System.Drawing.Size(124, 17)
        Me.chk_equipe_montagem.TabIndex = 3
        Me.chk_equipe_montagem.Text = "Equipe de Montagem"
        Me.chk_equipe_montagem.UseVisualStyleBackColor = True
        Me.chk_equipe_montagem.Visible = False
        '
        'chk_controle_montagem
        '
        Me.chk_controle_montagem.AutoSize = True
        Me.chk_controle_montagem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_controle_montagem.Location = New System.Drawing.Point(55, 42)
        Me.chk_controle_montagem.Name = "chk_controle_montagem"
        Me.chk_controle_montagem.Size = New System.Drawing.Size(130, 17)
        Me.chk_controle_montagem.TabIndex = 2
        Me.chk_controle_montagem.Text = "Controle de Montagem"
        Me.chk_controle_montagem.UseVisualStyleBackColor = True
        '
        'chk_recibo_entrega_mercadoria
        '
        Me.chk_recibo_entrega_mercadoria.AutoSize = True
        Me.chk_recibo_entrega_mercadoria.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_recibo_entrega_mercadoria.Location = New System.Drawing.Point(55, 157)
        Me.chk_recibo_entrega_mercadoria.Name = "chk_recibo_entrega_mercadoria"
        Me.chk_recibo_entrega_mercadoria.Size = New System.Drawing.Size(183, 17)
        Me.chk_recibo_entrega_mercadoria.TabIndex = 1
        Me.chk_recibo_entrega_mercadoria.Text = "Recibo de Entrega de Mercadoria"
        Me.chk_recibo_entrega_mercadoria.UseVisualStyleBackColor = True
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.chk_gerenciamento_arquiteto)
        Me.TabPage10.Controls.Add(Me.chk_lanca_custo)
        Me.TabPage10.Controls.Add(Me.chk_altera_valor_promob)
        Me.TabPage10.Controls.Add(Me.chk_verifica_assistencia)
        Me.TabPage10.Controls.Add(Me.chk_resumo_cliente)
        Me.TabPage10.Controls.Add(Me.chk_gerenciamento_venda)
        Me.TabPage10.Controls.Add(Me.chk_gerenciamento_atendimento)
        Me.TabPage10.Controls.Add(Me.chk_pesq_cp_por_receita)
        Me.TabPage10.Controls.Add(Me.chk_pesquisa_venda_dia)
        Me.TabPage10.Controls.Add(Me.chk_investimento_propaganda)
        Me.TabPage10.Controls.Add(Me.chk_rel_apuracao_resultado)
        Me.TabPage10.Controls.Add(Me.chk_cad_backup)
        Me.TabPage10.Controls.Add(Me.chk_mensageiro)
        Me.TabPage10.Controls.Add(Me.chk_limpar_tabelas)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(984, 380)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "Gerencial"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'chk_gerenciamento_arquiteto
        '
        Me.chk_gerenciamento_arquiteto.AutoSize = True
        Me.chk_gerenciamento_arquiteto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_gerenciamento_arquiteto.Location = New System.Drawing.Point(55, 198)
        Me.chk_gerenciamento_arquiteto.Name = "chk_gerenciamento_arquiteto"
        Me.chk_gerenciamento_arquiteto.Size = New System.Drawing.Size(128, 17)
        Me.chk_gerenciamento_arquiteto.TabIndex = 54
        Me.chk_gerenciamento_arquiteto.Text = "Gerenciamento arquiteto"
        Me.chk_gerenciamento_arquiteto.UseVisualStyleBackColor = True
        '
        'chk_lanca_custo
        '
        Me.chk_lanca_custo.AutoSize = True
        Me.chk_lanca_custo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_lanca_custo.Location = New System.Drawing.Point(55, 314)
        Me.chk_lanca_custo.Name = "chk_lanca_custo"
        Me.chk_lanca_custo.Size = New System.Drawing.Size(83, 17)
        Me.chk_lanca_custo.TabIndex = 53
        Me.chk_lanca_custo.Text = "Lança Custo"
        Me.chk_lanca_custo.UseVisualStyleBackColor = True
        '
        'chk_altera_valor_promob
        '
        Me.chk_altera_valor_promob.AutoSize = True
        Me.chk_altera_valor_promob.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_altera_valor_promob.Location = New System.Drawing.Point(55, 291)
        Me.chk_altera_valor_promob.Name = "chk_altera_valor_promob"
        Me.chk_altera_valor_promob.Size = New System.Drawing.Size(116, 17)
        Me.chk_altera_valor_promob.TabIndex = 52
        Me.chk_altera_valor_promob.Text = "Altera Valor Promob"
        Me.chk_altera_valor_promob.UseVisualStyleBackColor = True
        '
        'chk_verifica_assistencia
        '
        Me.chk_verifica_assistencia.AutoSize = True
        Me.chk_verifica_assistencia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_verifica_assistencia.Location = New System.Drawing.Point(55, 267)
        Me.chk_verifica_assistencia.Name = "chk_verifica_assistencia"
        Me.chk_verifica_assistencia.Size = New System.Drawing.Size(114, 17)
        Me.chk_verifica_assistencia.TabIndex = 51
        Me.chk_verifica_assistencia.Text = "Verifica Assistencia"
        Me.chk_verifica_assistencia.UseVisualStyleBackColor = True
        '
        'chk_resumo_cliente
        '
        Me.chk_resumo_cliente.AutoSize = True
        Me.chk_resumo_cliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_resumo_cliente.Location = New System.Drawing.Point(55, 243)
        Me.chk_resumo_cliente.Name = "chk_resumo_cliente"
        Me.chk_resumo_cliente.Size = New System.Drawing.Size(111, 17)
        Me.chk_resumo_cliente.TabIndex = 50
        Me.chk_resumo_cliente.Text = "Resumo do cliente"
        Me.chk_resumo_cliente.UseVisualStyleBackColor = True
        '
        'chk_gerenciamento_venda
        '
        Me.chk_gerenciamento_venda.AutoSize = True
        Me.chk_gerenciamento_venda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_gerenciamento_venda.Location = New System.Drawing.Point(55, 175)
        Me.chk_gerenciamento_venda.Name = "chk_gerenciamento_venda"
        Me.chk_gerenciamento_venda.Size = New System.Drawing.Size(128, 17)
        Me.chk_gerenciamento_venda.TabIndex = 49
        Me.chk_gerenciamento_venda.Text = "Gerenciamento venda"
        Me.chk_gerenciamento_venda.UseVisualStyleBackColor = True
        '
        'chk_gerenciamento_atendimento
        '
        Me.chk_gerenciamento_atendimento.AutoSize = True
        Me.chk_gerenciamento_atendimento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_gerenciamento_atendimento.Location = New System.Drawing.Point(55, 152)
        Me.chk_gerenciamento_atendimento.Name = "chk_gerenciamento_atendimento"
        Me.chk_gerenciamento_atendimento.Size = New System.Drawing.Size(171, 17)
        Me.chk_gerenciamento_atendimento.TabIndex = 48
        Me.chk_gerenciamento_atendimento.Text = "Gerenciamento de atendimento"
        Me.chk_gerenciamento_atendimento.UseVisualStyleBackColor = True
        '
        'chk_pesq_cp_por_receita
        '
        Me.chk_pesq_cp_por_receita.AutoSize = True
        Me.chk_pesq_cp_por_receita.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesq_cp_por_receita.Location = New System.Drawing.Point(55, 128)
        Me.chk_pesq_cp_por_receita.Name = "chk_pesq_cp_por_receita"
        Me.chk_pesq_cp_por_receita.Size = New System.Drawing.Size(259, 17)
        Me.chk_pesq_cp_por_receita.TabIndex = 47
        Me.chk_pesq_cp_por_receita.Text = "Pesquisa no Contas a Pagar por Tipo de Despesa"
        Me.chk_pesq_cp_por_receita.UseVisualStyleBackColor = True
        '
        'chk_pesquisa_venda_dia
        '
        Me.chk_pesquisa_venda_dia.AutoSize = True
        Me.chk_pesquisa_venda_dia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesquisa_venda_dia.Location = New System.Drawing.Point(55, 81)
        Me.chk_pesquisa_venda_dia.Name = "chk_pesquisa_venda_dia"
        Me.chk_pesquisa_venda_dia.Size = New System.Drawing.Size(134, 17)
        Me.chk_pesquisa_venda_dia.TabIndex = 46
        Me.chk_pesquisa_venda_dia.Text = "Pesquisa Venda do Dia"
        Me.chk_pesquisa_venda_dia.UseVisualStyleBackColor = True
        '
        'chk_investimento_propaganda
        '
        Me.chk_investimento_propaganda.AutoSize = True
        Me.chk_investimento_propaganda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_investimento_propaganda.Location = New System.Drawing.Point(55, 58)
        Me.chk_investimento_propaganda.Name = "chk_investimento_propaganda"
        Me.chk_investimento_propaganda.Size = New System.Drawing.Size(160, 17)
        Me.chk_investimento_propaganda.TabIndex = 45
        Me.chk_investimento_propaganda.Text = "Investimento em propaganda"
        Me.chk_investimento_propaganda.UseVisualStyleBackColor = True
        '
        'chk_rel_apuracao_resultado
        '
        Me.chk_rel_apuracao_resultado.AutoSize = True
        Me.chk_rel_apuracao_resultado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_rel_apuracao_resultado.Location = New System.Drawing.Point(55, 35)
        Me.chk_rel_apuracao_resultado.Name = "chk_rel_apuracao_resultado"
        Me.chk_rel_apuracao_resultado.Size = New System.Drawing.Size(198, 17)
        Me.chk_rel_apuracao_resultado.TabIndex = 44
        Me.chk_rel_apuracao_resultado.Text = "Relação de Apuração de Resultados"
        Me.chk_rel_apuracao_resultado.UseVisualStyleBackColor = True
        '
        'chk_cad_backup
        '
        Me.chk_cad_backup.AutoSize = True
        Me.chk_cad_backup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cad_backup.Location = New System.Drawing.Point(627, 179)
        Me.chk_cad_backup.Name = "chk_cad_backup"
        Me.chk_cad_backup.Size = New System.Drawing.Size(148, 17)
        Me.chk_cad_backup.TabIndex = 5
        Me.chk_cad_backup.Text = "Backup / Restore Sistema"
        Me.chk_cad_backup.UseVisualStyleBackColor = True
        Me.chk_cad_backup.Visible = False
        '
        'chk_mensageiro
        '
        Me.chk_mensageiro.AutoSize = True
        Me.chk_mensageiro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_mensageiro.Location = New System.Drawing.Point(627, 132)
        Me.chk_mensageiro.Name = "chk_mensageiro"
        Me.chk_mensageiro.Size = New System.Drawing.Size(78, 17)
        Me.chk_mensageiro.TabIndex = 3
        Me.chk_mensageiro.Text = "Mensageiro"
        Me.chk_mensageiro.UseVisualStyleBackColor = True
        Me.chk_mensageiro.Visible = False
        '
        'chk_limpar_tabelas
        '
        Me.chk_limpar_tabelas.AutoSize = True
        Me.chk_limpar_tabelas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_limpar_tabelas.Location = New System.Drawing.Point(55, 104)
        Me.chk_limpar_tabelas.Name = "chk_limpar_tabelas"
        Me.chk_limpar_tabelas.Size = New System.Drawing.Size(95, 17)
        Me.chk_limpar_tabelas.TabIndex = 4
        Me.chk_limpar_tabelas.Text = "Limpar Tabelas"
        Me.chk_limpar_tabelas.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.chk_marcar_desmascar)
        Me.Panel2.Controls.Add(Me.tab_controle)
        Me.Panel2.Controls.Add(Me.cmb_nome_usuario)
        Me.Panel2.Controls.Add(Me.txt_id_usuario)
        Me.Panel2.Location = New System.Drawing.Point(162, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1019, 480)
        Me.Panel2.TabIndex = 4
        '
        'frm_cad_permissao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1190, 499)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_cad_permissao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Cadastro de Permissão"
        Me.tab_controle.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
