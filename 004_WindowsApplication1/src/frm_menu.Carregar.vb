' Sets up the main menu window when it loads. The first step copies the first row of the empresa
' table into shared variables that other forms read. The second step looks up the logged-in user's
' row in permissao and sets each menu item's and toolbar button's Enabled state from it. After
' that, the company combo box is filled, and a startup window chosen by vTipo_Agenda is opened
' inside this menu. The shared recordset TB is reopened and closed for each of the three queries
' in turn. vIds_Empresa is kept index-aligned with the combo items, so the selection handler can
' turn a chosen name back into its id.
Option Explicit On
Imports ADODB

Partial Public Class frm_menu
    Inherits System.Windows.Forms.Form

#Region "Carrega Menu Como Nao Master"
    ''' <summary>
    ''' Runs on every form load. It reads company settings into shared variables, then enables or
    ''' disables menu entries from the logged-in user's permission row.
    ''' </summary>
    Private Sub frm_menu_novo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Rotina_Erro("frm_menu_novo_Load")
        ' TB is not declared in this Sub, so it is shared state. It gets a new Recordset before
        ' each query so that no earlier cursor or field list carries over.
        TB = New ADODB.Recordset
        ' A client-side cursor is used so RecordCount holds the real row count. A server-side
        ' cursor can report -1, and the > 0 check below would then fail. With a client cursor, ADO
        ' opens the recordset as static even though adOpenDynamic is requested.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        ' Conexao must already be open before the form loads. All columns are selected because the
        ' reads below look up many columns by name from this single row.
        TB.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' Only the first row of empresa is read, and extra rows are ignored. When the table is
        ' empty, none of the company variables are assigned, so they keep whatever values they
        ' held before, and the window title stays unchanged.
        If TB.RecordCount > 0 Then
            ' MoveFirst makes sure the column reads below come from the first row, whatever the
            ' cursor position after Open.
            TB.MoveFirst()
            ' From here to the end of the Sub, any runtime error is skipped and execution moves to
            ' the next statement. This also covers the permission section. A missing column or an
            ' unconvertible value leaves that shared variable, or that menu item, as it was
            ' before, with no message.
            On Error Resume Next
            ' Each assignment below copies one column into a shared variable that other forms read
            ' later. If a read fails, the variable keeps its previous value because Resume Next is
            ' active.
            vBandeira = TB!bandeira
            vObrigatorio_Email_Cliente = TB!obrigatorio_email_cliente
            vCaminho_Promob = TB!achar_promob_em
            ' When this branch runs, vConexao_Ativa takes the stored value. When the Else branch
            ' runs, vConexao_Ativa is not assigned here.
            If TB!conexao_ativa <> "tjn" Or TB!conexao_ativa <> "obp" Then
                vConexao_Ativa = TB!conexao_ativa
            Else
                ' This update has no WHERE clause, so it writes 'tjn' into every row of empresa.
                sql = "update empresa set conexao_ativa = 'tjn'"
                ' Execute runs on the connection directly, not through TB. TB is a client-side
                ' static copy, so reads after this statement still see the values fetched before
                ' the update.
                Conexao.Execute(sql)
            End If
            ' vUsar_SMS and the SMS fields that follow are copied as stored, with no check of
            ' their content. Any later code that tests them sees the raw column values.
            vUsar_SMS = TB!usar_sms
            ' The SMS origin identification comes from nome_fantasia, not from a dedicated SMS
            ' column.
            vIdentificacao_Origem_SMS = TB!nome_fantasia
            vDestino_1_SMS = TB!destino_1_sms
            vDestino_2_SMS = TB!destino_2_sms
            vVenda_SMS = TB!venda_sms
            vVenda_Cliente_SMS = TB!venda_cliente_sms
            vInicio_Montagem_SMS = TB!inicio_montagem_sms
            vTermino_Montagem_SMS = TB!termino_montagem_sms
            vEntrega_Mercadoria_SMS = TB!entrega_mercadoria_sms
            vSmtp_Empresa = TB!smtp_empresa
            vPorta = TB!porta

            vAutonumeracao_OC = TB!autonumeracao_oc

            vMODELO_MONTAGEM = TB!modelo_montagem
            ' The variables ending in _Prev are filled from columns without that suffix. For
            ' example, conferencia_medida goes into vConferencia_Medida_Prev, so search by column
            ' name when you change one of them.
            vConferencia_Medida_Prev = TB!conferencia_medida
            vLiberacao_Financeira_Prev = TB!liberacao_financeira
            vRevisao_Projeto_Prev = TB!revisao_projeto
            vImplantacao_Pedido_Prev = TB!implantacao_pedido
            vChegada_Mercadoria_Prev = TB!chegada_mercadoria
            vProgramacao_Entrega_Prev = TB!programacao_entrega
            vProgramacao_Montagem_Prev = TB!Programacao_Montagem
            vCidade_Empresa = TB!cidade
            vPercentual_Vale_Funcionario = TB!percentual_vale_funcionario
            ' vCGC_EMITENTE is filled from the CNPJ column, so the variable name and the column
            ' name do not match.
            vCGC_EMITENTE = TB!CNPJ
            ' vAliquota_Simples is filled from the aliquota_icms column.
            vAliquota_Simples = TB!aliquota_icms
            vData_Entrega_Automatica = TB!data_entrega_automatica
            vAgenda_Vendas = TB!agenda_vendas
            vSistema_Comissao_Montador = TB!sistema_comissao_montador
            vPrazo_Entrega_Futura = TB!prazo_entrega_futura
            ' The title uses razao_social from the same first row. It only appears when the
            ' company row exists.
            Me.Text = "Menu do sistema WMobile. Usuário: " & vUsuario & " Empresa: " & TB.Fields!razao_social.Value


        Else
            ' The form is opened non-modally, so Load continues straight on to the permission
            ' checks while the company form is open.
            frm_cad_empresa.Show()
        End If
        ' This runs in both branches. TB is reused for the permission query below, so it has to be
        ' closed first.
        TB.Close()

        ' The previous recordset was closed just above. A fresh object is created so the
        ' permission query starts with its own cursor and field list.
        TB = New ADODB.Recordset
        ' Client-side cursor again, so the RecordCount test below is meaningful.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        ' A Command is used so the user id can be bound as a parameter. It runs on the same
        ' Conexao as the company query.
        Dim cmdPermissao As New ADODB.Command
        cmdPermissao.ActiveConnection = Conexao
        ' The user id is bound as a parameter and never concatenated into the SQL text.
        cmdPermissao.CommandText = "Select * from permissao where id_usuario = ?"
        ' ADO rejects a variable-length parameter of size 0, so the size is at least 1. If() turns
        ' a Nothing user into "". For example, "abc" gives size 3, and an empty or Nothing user
        ' gives size 1 with value "".
        cmdPermissao.Parameters.Append(cmdPermissao.CreateParameter("id_usuario", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vUsuario)), If(vUsuario, "")))
        ' The connection argument is left empty on purpose. With a Command as the source, ADO
        ' takes the connection from ActiveConnection and raises an error if a second one is
        ' passed. If empresa had no rows, On Error Resume Next was never reached, so a failing
        ' column read in the section below is not skipped.
        TB.Open(cmdPermissao, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' If no permission row matches, nothing below runs and every menu item and toolbar button
        ' keeps its designer state. Only the first matching row is used.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' This value is stored for later use rather than applied to a menu item.
            vRevisao_Projeto_Acesso = TB!revisao_projeto
            ' Like revisao_projeto, these two flags are only stored in shared variables for other
            ' forms, and no control changes here.
            vAltera_Valor_Promob = TB!altera_valor_promob
            vAstec_C_Zero = TB!astec_c_zero
            ' Each flag below enables its item only when it equals the text "1". Any other value,
            ' including "0", disables it.
            If TB!empresa = "1" Then
                EmpresaToolStripMenuItem1.Enabled = True


                EmpresaToolStripMenuItem1.Enabled = True
            Else
                EmpresaToolStripMenuItem1.Enabled = False
            End If
            ' The comparison is exact text equality. For example, "1" enables the item, but "01",
            ' " 1" or an empty value disables it. Only "1" exactly gives True.
            If TB!cad_financeira = "1" Then
                FinanceiraToolStripMenuItem.Enabled = True
            Else
                FinanceiraToolStripMenuItem.Enabled = False
            End If
            ' This setting is overwritten by the second cad_arquiteto check further down. The
            ' later assignment decides the final state of ArquitetoToolStripMenuItem, so changing
            ' only this block has no visible effect.
            If TB!cad_arquiteto = "1" Then
                ArquitetoToolStripMenuItem.Enabled = False
            Else
                ArquitetoToolStripMenuItem.Enabled = True
            End If
            ' Each If/Else block here only assigns True or False to Enabled. A block can therefore
            ' be read as Enabled = (column = "1"), and rewriting it that way would keep the same
            ' result.
            If TB!centro_custo = "1" Then
                CentroDeCustoToolStripMenuItem.Enabled = True
            Else
                CentroDeCustoToolStripMenuItem.Enabled = False
            End If
            If TB!forma_pagamento = "1" Then
                FormaDePagamentoToolStripMenuItem.Enabled = True
            Else
                FormaDePagamentoToolStripMenuItem.Enabled = False
            End If
            If TB!condicao_pagamento = "1" Then
                CondiçãoDePagamentoToolStripMenuItem.Enabled = True
            Else
                CondiçãoDePagamentoToolStripMenuItem.Enabled = False
            End If
            If TB!observacao = "1" Then
                ObservaçõesNFeToolStripMenuItem.Enabled = True
            Else
                ObservaçõesNFeToolStripMenuItem.Enabled = False
            End If
            If TB!cfop = "1" Then
                CFOPToolStripMenuItem.Enabled = True
            Else
                CFOPToolStripMenuItem.Enabled = False
            End If
            If TB!transportadora = "1" Then
                TransportadoraToolStripMenuItem.Enabled = True
            Else
                TransportadoraToolStripMenuItem.Enabled = False
            End If
            If TB!carros = "1" Then
                CarrosToolStripMenuItem.Enabled = True
            Else
                CarrosToolStripMenuItem.Enabled = False
            End If
            ' This is the final assignment for ArquitetoToolStripMenuItem. It enables the item
            ' when cad_arquiteto is "1".
            If TB!cad_arquiteto = "1" Then
                ArquitetoToolStripMenuItem.Enabled = True
            Else
                ArquitetoToolStripMenuItem.Enabled = False
            End If

            ' CadastroDeCondominioToolStripMenuItem is set again by the cad_condominio check right
            ' below. Only that second check decides its final state.
            If TB!condominio = "1" Then
                CadastroDeCondominioToolStripMenuItem.Enabled = True
            Else
                CadastroDeCondominioToolStripMenuItem.Enabled = False
            End If
            ' This overrides the condominio result above. The item is enabled only when
            ' cad_condominio is "1".
            If TB!cad_condominio = "1" Then
                CadastroDeCondominioToolStripMenuItem.Enabled = True
            Else
                CadastroDeCondominioToolStripMenuItem.Enabled = False
            End If

            If TB!rel_cobrancas_efetuadas = "1" Then
                RelaçãoDeCobrançasEfetuadasToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeCobrançasEfetuadasToolStripMenuItem.Enabled = False
            End If


            ' The only link between a permission and its control is the literal column name in
            ' TB!name. A new permission needs a permissao column with exactly that name and its
            ' own block here.
            If TB!unidade_medida = "1" Then
                UnidadeDeMedidaToolStripMenuItem.Enabled = True
            Else
                UnidadeDeMedidaToolStripMenuItem.Enabled = False
            End If
            If TB!familia = "1" Then
                FamíliaDeProdutosToolStripMenuItem.Enabled = True
            Else
                FamíliaDeProdutosToolStripMenuItem.Enabled = False
            End If

            If TB!produtos = "1" Then
                ProdutosToolStripMenuItem.Enabled = True
            Else
                ProdutosToolStripMenuItem.Enabled = False
            End If
            If TB!rma = "1" Then
                RMAToolStripMenuItem.Enabled = True
            Else
                RMAToolStripMenuItem.Enabled = False
            End If
            If TB!cadastro_ordem_compra = "1" Then
                CadastroDeOrdemDeCompraToolStripMenuItem.Enabled = True
            Else
                CadastroDeOrdemDeCompraToolStripMenuItem.Enabled = False
            End If
            If TB!cad_lcto_avulso_estoque = "1" Then
                LançamentoAvulsoDeEstoqueToolStripMenuItem.Enabled = True
            Else
                LançamentoAvulsoDeEstoqueToolStripMenuItem.Enabled = False
            End If
            If TB!reimprimir_ordem_compra = "1" Then
                ReimprimirOrdemDeCompraToolStripMenuItem.Enabled = True
            Else
                ReimprimirOrdemDeCompraToolStripMenuItem.Enabled = False
            End If

            If TB!lista_preco = "1" Then
                ListaDePreçosToolStripMenuItem.Enabled = True
            Else
                ListaDePreçosToolStripMenuItem.Enabled = False
            End If
            If TB!lista_estoque = "1" Then
                ListaDeEstoqueToolStripMenuItem.Enabled = True
            Else
                ListaDeEstoqueToolStripMenuItem.Enabled = False
            End If
            If TB!lista_preco_valor_zero = "1" Then
                ListaDePreçosComValor000zeroToolStripMenuItem.Enabled = True
            Else
                ListaDePreçosComValor000zeroToolStripMenuItem.Enabled = False
            End If

            If TB!lista_estoque_min_max = "1" Then
                ListaEstoqueMinimomáximoToolStripMenuItem.Enabled = True
            Else
                ListaEstoqueMinimomáximoToolStripMenuItem.Enabled = False
            End If

            If TB!lista_ordem_compra = "1" Then
                ListaDeOrdemDeCompraToolStripMenuItem.Enabled = True
            Else
                ListaDeOrdemDeCompraToolStripMenuItem.Enabled = False
            End If

            If TB!lista_produtos_comprados = "1" Then
                ListaDeProdutosCompradosToolStripMenuItem.Enabled = True
            Else
                ListaDeProdutosCompradosToolStripMenuItem.Enabled = False
            End If

            If TB!etiqueta_produto = "1" Then
                ListaDeEtiquetaToolStripMenuItem.Enabled = True
            Else
                ListaDeEtiquetaToolStripMenuItem.Enabled = False
            End If
            If TB!rel_kardex = "1" Then
                FichaKardexToolStripMenuItem.Enabled = True
            Else
                FichaKardexToolStripMenuItem.Enabled = False
            End If

            ' Blocks are independent of each other, so their order only matters where one control
            ' is assigned by two blocks. In that case the later block decides the state.
            If TB!cadastro_cliente = "1" Then
                CadastroManutençãoDeClienteToolStripMenuItem.Enabled = True
            Else
                CadastroManutençãoDeClienteToolStripMenuItem.Enabled = False
            End If
            If TB!cadastro_contas_receber = "1" Then
                ManutençãoDeContasÀReceberToolStripMenuItem.Enabled = True
            Else
                ManutençãoDeContasÀReceberToolStripMenuItem.Enabled = False
            End If
            If TB!baixa_varios_titulos_cr = "1" Then
                BaixaDeVáriosTítulosContasAReceberToolStripMenuItem.Enabled = True
            Else
                BaixaDeVáriosTítulosContasAReceberToolStripMenuItem.Enabled = False
            End If
            ' CadastroCréditoClienteToolStripMenuItem is set again by cadastro_credito_cliente
            ' right below. The liberacao_financeira result is therefore replaced.
            If TB!liberacao_financeira = "1" Then
                CadastroCréditoClienteToolStripMenuItem.Enabled = True
            Else
                CadastroCréditoClienteToolStripMenuItem.Enabled = False
            End If
            ' This is the final decision for CadastroCréditoClienteToolStripMenuItem.
            If TB!cadastro_credito_cliente = "1" Then
                CadastroCréditoClienteToolStripMenuItem.Enabled = True
            Else
                CadastroCréditoClienteToolStripMenuItem.Enabled = False
            End If
            If TB!alterar_status_cliente = "1" Then
                AlterarStatusDoClienteToolStripMenuItem.Enabled = True
            Else
                AlterarStatusDoClienteToolStripMenuItem.Enabled = False
            End If
            If TB!cobrancas_efetuadas = "1" Then
                CobrançasEfetuadasToolStripMenuItem.Enabled = True
            Else
                CobrançasEfetuadasToolStripMenuItem.Enabled = False
            End If

            If TB!pesquisa_cliente = "1" Then
                PesquisaClienteToolStripMenuItem.Enabled = True
            Else
                PesquisaClienteToolStripMenuItem.Enabled = False
            End If
            If TB!pesquisa_titulo_cliente = "1" Then
                PesquisaTitulosDoClienteToolStripMenuItem.Enabled = True
            Else
                PesquisaTitulosDoClienteToolStripMenuItem.Enabled = False
            End If

            If TB!valores_a_receber = "1" Then
                ValoresÀReceberToolStripMenuItem.Enabled = True
            Else
                ValoresÀReceberToolStripMenuItem.Enabled = False
            End If

            If TB!relacao_cliente = "1" Then
                RelaçãoDeClientesToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeClientesToolStripMenuItem.Enabled = False
            End If
            If TB!relacao_titulos_cliente = "1" Then
                RelaçãoDeTítulosPorClienteToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeTítulosPorClienteToolStripMenuItem.Enabled = False
            End If
            If TB!relacao_titulos_cr = "1" Then
                RelaçãoDeTítulosVencerEVencidosToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeTítulosVencerEVencidosToolStripMenuItem.Enabled = False
            End If

            If TB!relacao_limite_credito = "1" Then
                RelaçãoDeLimiteDeCréditoToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeLimiteDeCréditoToolStripMenuItem.Enabled = False
            End If
            If TB!relacao_aniversariante = "1" Then
                RelaçãoDeAniversariantesToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeAniversariantesToolStripMenuItem.Enabled = False
            End If
            ' The flag name and the control name differ here. CadastroPermuta is a menu item
            ' without the usual ToolStripMenuItem suffix.
            If TB!cad_permuta = "1" Then
                CadastroPermuta.Enabled = True
            Else
                CadastroPermuta.Enabled = False
            End If
            If TB!cadastro_fornecedor = "1" Then
                CadastroManutençãoDeFornecedorToolStripMenuItem.Enabled = True
            Else
                CadastroManutençãoDeFornecedorToolStripMenuItem.Enabled = False
            End If
            If TB!cadastro_contas_pagar = "1" Then
                ManutençãoDeContasÀPagarToolStripMenuItem.Enabled = True
            Else
                ManutençãoDeContasÀPagarToolStripMenuItem.Enabled = False
            End If
            If TB!lancar_varios_titulos_cp = "1" Then
                LançarVáriosTítulosToolStripMenuItem.Enabled = True
            Else
                LançarVáriosTítulosToolStripMenuItem.Enabled = False
            End If
            If TB!baixa_varios_titulos_cp = "1" Then
                BaixaDeVáriosTítulosContasAPagarToolStripMenuItem.Enabled = True
            Else
                BaixaDeVáriosTítulosContasAPagarToolStripMenuItem.Enabled = False
            End If
            If TB!pesquisa_fornecedor = "1" Then
                PesquisaFornecedorToolStripMenuItem.Enabled = True
            Else
                PesquisaFornecedorToolStripMenuItem.Enabled = False
            End If
            If TB!pesquisa_titulo_fornecedor = "1" Then
                PesquisaTitulosDoFornecedorToolStripMenuItem.Enabled = True
            Else
                PesquisaTitulosDoFornecedorToolStripMenuItem.Enabled = False
            End If
            If TB!relacao_fornecedor = "1" Then
                RelaçãoDeFornecedorToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeFornecedorToolStripMenuItem.Enabled = False
            End If
            If TB!relacao_titulo_fornecedor = "1" Then
                RelaçãoDeTítulosPorFornecedorToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeTítulosPorFornecedorToolStripMenuItem.Enabled = False
            End If
            If TB!relacao_titulos_cp = "1" Then
                RelaçãoDeTitulosVencerEVencidorCPToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeTitulosVencerEVencidorCPToolStripMenuItem.Enabled = False
            End If

            ' The blocks only change Enabled and never Visible. A user without a permission still
            ' sees the item, but greyed out.
            If TB!cadastro_banco = "1" Then
                BancoToolStripMenuItem.Enabled = True
            Else
                BancoToolStripMenuItem.Enabled = False
            End If
            If TB!cadastro_conta_corrente = "1" Then
                ContaCorrenteToolStripMenuItem.Enabled = True
            Else
                ContaCorrenteToolStripMenuItem.Enabled = False
            End If
            If TB!historico_conta = "1" Then
                HistóricoDeContaToolStripMenuItem.Enabled = True
            Else
                HistóricoDeContaToolStripMenuItem.Enabled = False
            End If
            If TB!conta_contabil = "1" Then
                ContaContábilToolStripMenuItem.Enabled = True
            Else
                ContaContábilToolStripMenuItem.Enabled = False
            End If
            If TB!lancamento_conta_corrente = "1" Then
                LançamentoEmContaCorrenteToolStripMenuItem.Enabled = True
            Else
                LançamentoEmContaCorrenteToolStripMenuItem.Enabled = False
            End If
            If TB!lancamento_cheque_compensado = "1" Then
                LançamentoDeChequesCompensadosToolStripMenuItem.Enabled = True
            Else
                LançamentoDeChequesCompensadosToolStripMenuItem.Enabled = False
            End If
            If TB!cadastro_cheque_sem_fundos = "1" Then
                CadastroDeChequeSemFundoToolStripMenuItem.Enabled = True
            Else
                CadastroDeChequeSemFundoToolStripMenuItem.Enabled = False
            End If
            If TB!relacao_saldo_conta_corrente = "1" Then
                RelaçãoDosSaldosContaCorrenteToolStripMenuItem.Enabled = True
            Else
                RelaçãoDosSaldosContaCorrenteToolStripMenuItem.Enabled = False
            End If
            If TB!relacao_extrato_conta_corrente = "1" Then
                RelaçãoDeExtratoDeContaCorrenteToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeExtratoDeContaCorrenteToolStripMenuItem.Enabled = False
            End If
            If TB!relacao_cheque_compensar = "1" Then
                RelaçãoDeChequeACompensarToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeChequeACompensarToolStripMenuItem.Enabled = False
            End If
            If TB!relacao_receita_despesa = "1" Then
                RelaçãoDeReceitasEDespesasToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeReceitasEDespesasToolStripMenuItem.Enabled = False
            End If
            If TB!rel_fluxo_caixa = "1" Then
                RelaçãoDeFluxoDeCaixaToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeFluxoDeCaixaToolStripMenuItem.Enabled = False
            End If
            ' The toolbar button is switched together with the menu item, so both entry points
            ' have the same state. Any new shortcut to the same screen needs the same pairing.
            If TB!cadastro_atendimento = "1" Then
                AtendimentoToolStripMenuItem.Enabled = True
                ToolStripButton4.Enabled = True
            Else
                AtendimentoToolStripMenuItem.Enabled = False
                ToolStripButton4.Enabled = False
            End If
            ' ToolStripButton3 follows the vender flag, in the same way as the menu entry.
            If TB!vender = "1" Then
                VenderToolStripMenuItem.Enabled = True
                ToolStripButton3.Enabled = True
            Else
                VenderToolStripMenuItem.Enabled = False
                ToolStripButton3.Enabled = False
            End If

            ' ToolStripButton5 follows the configura_venda flag, in the same way as the menu
            ' entry.
            If TB!configura_venda = "1" Then
                ConfigurarVendaToolStripMenuItem.Enabled = True
                ToolStripButton5.Enabled = True
            Else
                ConfigurarVendaToolStripMenuItem.Enabled = False
                ToolStripButton5.Enabled = False
            End If
            ' From this block on, only menu items change. The toolbar buttons are switched by the
            ' three blocks above that pair a button with a menu item.
            If TB!pos_venda = "1" Then
                PósVendaToolStripMenuItem.Enabled = True
            Else
                PósVendaToolStripMenuItem.Enabled = False
            End If

            If TB!excluir_venda = "1" Then
                ExcluirVendaToolStripMenuItem.Enabled = True
            Else
                ExcluirVendaToolStripMenuItem.Enabled = False
            End If
            If TB!custo_adicional = "1" Then
                CustoAdicionalToolStripMenuItem.Enabled = True
            Else
                CustoAdicionalToolStripMenuItem.Enabled = False
            End If
            If TB!lista_casamento = "1" Then
                ListaDeCasamentoToolStripMenuItem.Enabled = True
            Else
                ListaDeCasamentoToolStripMenuItem.Enabled = False
            End If
            If TB!pesquisa_venda_dia = "1" Then
                PesquisaVendaDoDiaToolStripMenuItem.Enabled = True
            Else
                PesquisaVendaDoDiaToolStripMenuItem.Enabled = False
            End If
            If TB!relacao_entrega_agendada = "1" Then
                RelaçãoDeEntregasAgendadasToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeEntregasAgendadasToolStripMenuItem.Enabled = False
            End If
            If TB!relacao_vales_excluidos = "1" Then
                RelaçãoDeValesExcluídosToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeValesExcluídosToolStripMenuItem.Enabled = False
            End If
            If TB!relacao_vendas = "1" Then
                RelaçãoDeVendasToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeVendasToolStripMenuItem.Enabled = False
            End If
            If TB!rel_orcamento = "1" Then
                RelaçãoDeOrçamentosToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeOrçamentosToolStripMenuItem.Enabled = False
            End If
            If TB!relacao_vendas_cliente = "1" Then
                RelaçãoDeVendasDeUmClienteToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeVendasDeUmClienteToolStripMenuItem.Enabled = False
            End If
            If TB!relacao_maiores_clientes = "1" Then
                RelaçãoDeMaioresClientesToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeMaioresClientesToolStripMenuItem.Enabled = False
            End If
            If TB!relacao_comissao = "1" Then
                RelaçãoDeComissãoToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeComissãoToolStripMenuItem.Enabled = False
            End If
            If TB!relacao_ordem_servico = "1" Then
                RelaçãoDeOrdemDeServiçoToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeOrdemDeServiçoToolStripMenuItem.Enabled = False
            End If
            If TB!relacao_produtos_vendidos = "1" Then
                RelaçãoDeProdutosVendidosToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeProdutosVendidosToolStripMenuItem.Enabled = False
            End If
            If TB!relacao_atendimento = "1" Then
                RelaçãoDeAtendimentosToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeAtendimentosToolStripMenuItem.Enabled = False
            End If
            If TB!relacao_custo_adicional = "1" Then
                RelaçãoDeCustoAdicionalToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeCustoAdicionalToolStripMenuItem.Enabled = False
            End If
            If TB!rel_atendimento_medicao = "1" Then
                RelaçãoDeMediçãoApresentaçãoAgendadaToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeMediçãoApresentaçãoAgendadaToolStripMenuItem.Enabled = False
            End If
            If TB!rel_pos_venda = "1" Then
                RelaçãoDePósVendaToolStripMenuItem.Enabled = True
            Else
                RelaçãoDePósVendaToolStripMenuItem.Enabled = False
            End If
            ' The comparativo_venda flag drives PesquisToolStripMenuItem. The names do not match,
            ' so search by control name when changing this entry.
            If TB!comparativo_venda = "1" Then
                PesquisToolStripMenuItem.Enabled = True
            Else
                PesquisToolStripMenuItem.Enabled = False
            End If
            If TB!rel_propaganda = "1" Then
                RelaçãoDeInvestEmPropagandaToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeInvestEmPropagandaToolStripMenuItem.Enabled = False
            End If
            If TB!rel_apuracao_resultado = "1" Then
                RelaçãoDeApuraçãoDeResultadosToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeApuraçãoDeResultadosToolStripMenuItem.Enabled = False
            End If
            If TB!rel_comissoes_externas = "1" Then
                RelaçãoDeComissãoExternaToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeComissãoExternaToolStripMenuItem.Enabled = False
            End If
            If TB!nota_fiscal_entrada = "1" Then
                NotaFiscalDeEntradaToolStripMenuItem.Enabled = True
            Else
                NotaFiscalDeEntradaToolStripMenuItem.Enabled = False
            End If
            If TB!rel_nfe_entrada = "1" Then
                RelaçãoDeNFeEntradaToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeNFeEntradaToolStripMenuItem.Enabled = False
            End If
            If TB!nfe_saida = "1" Then
                NotaFiscalDeSaídaEletrônicaToolStripMenuItem.Enabled = True
            Else
                NotaFiscalDeSaídaEletrônicaToolStripMenuItem.Enabled = False
            End If
            ' Each block still reads a single column and sets a single control. A change to one
            ' permission column therefore affects only the control in its own block.
            If TB!cadastro_funcionario = "1" Then
                FuncionáriosToolStripMenuItem.Enabled = True
            Else
                FuncionáriosToolStripMenuItem.Enabled = False
            End If
            If TB!permissao = "1" Then
                CadastroDePermissãoToolStripMenuItem.Enabled = True
            Else
                CadastroDePermissãoToolStripMenuItem.Enabled = False
            End If
            If TB!observacao_usuario = "1" Then
                ObservaçãoUsuárioToolStripMenuItem.Enabled = True
            Else
                ObservaçãoUsuárioToolStripMenuItem.Enabled = False
            End If
            If TB!cad_vale_funcionario = "1" Then
                CadastroDeValeDeFuncionárioToolStripMenuItem.Enabled = True
            Else
                CadastroDeValeDeFuncionárioToolStripMenuItem.Enabled = False
            End If
            If TB!pesq_vale_funcionario = "1" Then
                PesquisaRelatórioValeFuncionárioToolStripMenuItem.Enabled = True
            Else
                PesquisaRelatórioValeFuncionárioToolStripMenuItem.Enabled = False
            End If
            If TB!producao_funcionario = "1" Then
                PesquisaProduçãoFuncionárioToolStripMenuItem.Enabled = True
            Else
                PesquisaProduçãoFuncionárioToolStripMenuItem.Enabled = False
            End If
            If TB!cad_falta_funcionario = "1" Then
                LançamentoDeFaltasDosFuncionárioToolStripMenuItem.Enabled = True
            Else
                LançamentoDeFaltasDosFuncionárioToolStripMenuItem.Enabled = False
            End If
            If TB!cad_horas_extras = "1" Then
                LançamentoDeHorasExtrasToolStripMenuItem.Enabled = True
            Else
                LançamentoDeHorasExtrasToolStripMenuItem.Enabled = False
            End If
            If TB!cad_montar_pagamento = "1" Then
                MontagemDePagametoToolStripMenuItem.Enabled = True
            Else
                MontagemDePagametoToolStripMenuItem.Enabled = False
            End If

            ' The flags from here to acompanhamento_venda follow the same exact "1" rule. A user
            ' row with every column at "0" leaves all of these items disabled.
            If TB!data_pedido_fabrica = "1" Then
                DataDePedidoÀFábricaToolStripMenuItem.Enabled = True
            Else
                DataDePedidoÀFábricaToolStripMenuItem.Enabled = False
            End If

            If TB!equipe_montagem = "1" Then
                EquipeDeMontagemToolStripMenuItem.Enabled = True
            Else
                EquipeDeMontagemToolStripMenuItem.Enabled = False
            End If

            If TB!perca_produto = "1" Then
                PercaDeProdutoToolStripMenuItem.Enabled = True
            Else
                PercaDeProdutoToolStripMenuItem.Enabled = False
            End If

            If TB!lista_produto_perdido = "1" Then
                ListaDeProdutosPerdidosToolStripMenuItem.Enabled = True
            Else
                ListaDeProdutosPerdidosToolStripMenuItem.Enabled = False
            End If

            If TB!controle_montagem = "1" Then
                ControleDeMontagemToolStripMenuItem.Enabled = True
            Else
                ControleDeMontagemToolStripMenuItem.Enabled = False
            End If

            If TB!recibo_entrega_mercadoria = "1" Then
                ReciboDeEntregaDeMercadoriaToolStripMenuItem.Enabled = True
            Else
                ReciboDeEntregaDeMercadoriaToolStripMenuItem.Enabled = False
            End If

            If TB!rel_pedido_fabrica = "1" Then
                RelaçãoDePedidoÀFábricaToolStripMenuItem.Enabled = True
            Else
                RelaçãoDePedidoÀFábricaToolStripMenuItem.Enabled = False
            End If

            If TB!rel_ordem_montagem = "1" Then
                RelaçãoDeOrdemDeMontagemToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeOrdemDeMontagemToolStripMenuItem.Enabled = False
            End If

            ' The acompanhamento_venda flag drives the control named acompanhamentodevenda.
            If TB!acompanhamento_venda = "1" Then
                acompanhamentodevenda.Enabled = True
            Else
                acompanhamentodevenda.Enabled = False
            End If
            If TB!mensageiro = "1" Then
                MensageiroToolStripMenuItem.Enabled = True
            Else
                MensageiroToolStripMenuItem.Enabled = False
            End If
            ' The flags from here to the end control administrative items. Like every other flag,
            ' they are enabled only by the exact text "1".
            If TB!limpar_tabelas = "1" Then
                LimparTabelasToolStripMenuItem.Enabled = True
            Else
                LimparTabelasToolStripMenuItem.Enabled = False
            End If

            ' cad_backup is the last flag read, and TB stays open until the Close right after this
            ' block.
            If TB!cad_backup = "1" Then
                BackupRestoreToolStripMenuItem.Enabled = True
            Else
                BackupRestoreToolStripMenuItem.Enabled = False
            End If
        End If
        ' TB has to be closed here because Carregar_Empresas replaces it with a new recordset for
        ' the company list.
        TB.Close()
        ' The company list is loaded after the permission checks. It runs in every case, including
        ' when no empresa or permissao row was found.
        Carregar_Empresas()

        'Abre o gerenciamento escolhido no cadastro do usuário
        Select Case vTipo_Agenda
            ' vTipo_Agenda is compared as exact text, so case and spaces matter. A value that
            ' matches none of the four cases, including an empty one, opens no startup window.
            Case "Venda"
                ' MdiParent is set before Show so the window opens inside this menu. Setting it
                ' requires this form to be an MDI container, and the form is used through its
                ' default instance.
                frm_agenda.MdiParent = Me
                frm_agenda.Show()
            Case "Administrativo"
                ' This case opens the frm_pesq_gerenciamento_venda instance in the same way, as a
                ' child of this menu.
                frm_pesq_gerenciamento_venda.MdiParent = Me
                frm_pesq_gerenciamento_venda.Show()
            Case "Financeiro"
                frm_agenda_financeiro.MdiParent = Me
                frm_agenda_financeiro.Show()
            Case "Compras"
                frm_agenda_compra.MdiParent = Me
                frm_agenda_compra.Show()
        End Select
    End Sub

    ''' <summary>
    ''' Index i of this list holds the id_empresa of combo item i. Both are filled in the same loop
    ''' in the same order and cleared together, so they must always be changed in step.
    ''' </summary>
    Private vIds_Empresa As New List(Of String)

    ''' <summary>
    ''' Fills CMB_RAZAO_EMPRESA with company names and vIds_Empresa with the matching ids, in id
    ''' order. It then either restores the company last chosen in the menu or selects the first one.
    ''' </summary>
    Private Sub Carregar_Empresas()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        ' Ordering by id_empresa keeps the combo order stable across loads. For example, rows (2,
        ' "B") and (1, "A") give the combo items "A", "B" and the list "1", "2".
        TB.Open("Select id_empresa, razao_social from empresa order by id_empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' Both collections are cleared before refilling so their indices start together at 0.
        ' Otherwise old entries would shift every id against its name.
        CMB_RAZAO_EMPRESA.Items.Clear()
        vIds_Empresa.Clear()
        Do While Not TB.EOF
            ' Concatenating with "" turns the value into text, and a null value becomes "". For
            ' example, an id of 7 is stored as "7".
            vIds_Empresa.Add(TB.Fields("id_empresa").Value & "")
            CMB_RAZAO_EMPRESA.Items.Add(TB.Fields("razao_social").Value & "")
            TB.MoveNext()
        Loop
        TB.Close()
        ' If a company is already stored, its id is written first and then its name. When the name
        ' matches an item, selecting it raises SelectedIndexChanged, which writes that item's id
        ' from vIds_Empresa into TXT_ID_EMPRESA.
        If vId_Empresa_Menu <> "" Then
            TXT_ID_EMPRESA.Text = vId_Empresa_Menu
            CMB_RAZAO_EMPRESA.Text = vRazao_Empresa_Menu
        ElseIf CMB_RAZAO_EMPRESA.Items.Count > 0 Then
            ' Setting index 0 raises SelectedIndexChanged, which puts the first id into
            ' TXT_ID_EMPRESA. With ids "1" and "2", the text box shows "1". When the table is
            ' empty, nothing is selected and the text box keeps its current text.
            CMB_RAZAO_EMPRESA.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Turns the chosen company name into its id through the matching position in vIds_Empresa.
    ''' This relies on the index alignment kept by Carregar_Empresas.
    ''' </summary>
    Private Sub CMB_RAZAO_EMPRESA_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMB_RAZAO_EMPRESA.SelectedIndexChanged
        ' SelectedIndex is -1 when no item is selected, for example after Items.Clear, and -1
        ' would be out of range for vIds_Empresa.
        If CMB_RAZAO_EMPRESA.SelectedIndex >= 0 Then
            TXT_ID_EMPRESA.Text = vIds_Empresa(CMB_RAZAO_EMPRESA.SelectedIndex)
        End If
    End Sub

#End Region

End Class
