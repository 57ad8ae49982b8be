' Lets an operator pick a user and edit that user's rights as a large set of checkboxes, then
' store them as one row in the permissao table. On load the combo is filled with user names. When
' focus leaves the combo, the name is resolved to an id in txt_id_usuario, the tabs are enabled,
' and the boxes are either filled from the stored permissao row or all ticked when none exists.
' Saving deletes and reinserts that row with a "1" or "0" per box. The recordset TB is shared and
' reassigned by each routine. Because txt_id_usuario is the only link between the lookup and the
' save, a name must be resolved before saving.
Partial Public Class frm_cad_permissao
    Inherits System.Windows.Forms.Form

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' F2 saves, F5 clears every rights checkbox and Esc closes. The form only sees these keys
    ''' before the focused control when KeyPreview is set.
    ''' </summary>
    Private Sub frm_cad_permissao_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            ' F2 goes through the same Rotina_Salvar as bt_salvar, so the empty-id check and the
            ' confirmation message apply to the shortcut as well.
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F5 Then
            ' F5 only clears the rights boxes. It does not touch chk_marcar_desmascar,
            ' txt_id_usuario or the database.
            Call Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_permissao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This is the only call to Carregar_Usuario in the form, so the combo starts empty and the
        ' append-only fill lists each user once.
        Call Carregar_Usuario()
    End Sub

    ''' <summary>
    ''' Items are appended, never replaced. The combo must be empty beforehand, or each name is
    ''' listed twice.
    ''' </summary>
    Private Sub Carregar_Usuario()
        'CARREGA O COMBO USUARIO
        TB = New ADODB.Recordset
        With TB
            ' A client-side cursor makes RecordCount return the real row count. A server-side ADO
            ' cursor can report -1, which the test below would treat as empty.
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Ordered by name so the combo lists users alphabetically without sorting.
            .Open("Select * from usuario order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' MoveFirst raises an ADO error on an empty recordset, so it is only reached when at
            ' least one row exists.
            If .RecordCount > 0 Then
                .MoveFirst()
                ' The loop adds one combo item per row and stops once MoveNext steps past the last
                ' row and EOF becomes True.
                While .EOF = False
                    ' Only the name is kept. The id is looked up again by name when the combo
                    ' loses focus.
                    cmb_nome_usuario.Items.Add(.Fields("nome").Value)
                    .MoveNext()
                End While
            End If
            ' Closed here because TB is replaced by a new recordset in each routine.
            .Close()
        End With
    End Sub

    ''' <summary>
    ''' The rights are loaded when focus leaves the combo, not when an item is picked. Typed text is
    ''' resolved the same way as a chosen item.
    ''' </summary>
    Private Sub cmb_nome_usuario_LostFocus(sender As Object, e As EventArgs) Handles cmb_nome_usuario.LostFocus
        ' When the combo text is blank, the user lookup is skipped, so tab_controle keeps its
        ' Enabled state and txt_id_usuario keeps the id of the previous selection.
        If cmb_nome_usuario.Text <> "" Then
            TB = New ADODB.Recordset
            With TB
                ' Client-side cursor so that RecordCount reflects the real number of matches.
                .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' The name is embedded in the SQL literal. Backslashes are doubled and single
                ' quotes doubled so MySQL reads them as plain characters. For example, a\b's
                ' becomes a\\b''s.
                .Open("Select * from usuario where nome = '" & Replace(Replace(cmb_nome_usuario.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                ' Only an exact name match enables the rights tabs. Any other text, including a
                ' partial name, disables them.
                If .RecordCount > 0 Then
                    .MoveFirst()
                    ' The first matching user supplies the id. Later rows with the same name are
                    ' ignored.
                    txt_id_usuario.Text = .Fields("id_usuario").Value

                    ' The rights tabs become editable only after a user has been resolved, so
                    ' boxes can't be edited for a name that matched nothing.
                    tab_controle.Enabled = True
                Else
                    ' Emptying the id makes Rotina_Salvar refuse to save until a valid name is
                    ' chosen, because its first check is for an empty txt_id_usuario.
                    txt_id_usuario.Text = ""
                    tab_controle.Enabled = False
                End If
                ' The user lookup is closed before TB is reassigned for the rights lookup below.
                .Close()
            End With
        End If
        ' This lookup runs even when the name is blank. It uses whatever id txt_id_usuario
        ' already holds; an unmatched name has emptied that box above.
        TB = New ADODB.Recordset
        With TB
            ' As in the user lookup, a client-side cursor is needed so that the RecordCount test
            ' below sees the real number of permissao rows.
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The id is sent as a quoted string and goes through the same escaping as the name.
            .Open("Select * from permissao where id_usuario = '" & Replace(Replace(txt_id_usuario.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' A user with no permissao row has every right (the menu keeps all its items), so
            ' every box is ticked rather than left with the previous selection's rights.
            If .RecordCount > 0 Then
                ' Called while TB is still open and positioned on the first permissao row for this
                ' id. This call must stay before .Close.
                Call Atualizar_Form()
            Else
                ' With an unmatched name the id is empty, so the query looks for rows whose
                ' id_usuario is an empty string. If there are none, every box is ticked while the
                ' tabs stay disabled.
                Call rotina_Marcar()
            End If
            .Close()
        End With
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        ' Same routine as F5, so the button and the key behave identically.
        Call Rotina_Limpar()
    End Sub

    ''' <summary>
    ''' Must cover the same set of checkboxes as Rotina_Limpar. A rights checkbox added to one list
    ''' and not the other stays ticked or cleared when the user expects the opposite.
    ''' </summary>
    Private Sub rotina_Marcar()
        ' Each assignment is independent and their order has no effect. A rights box missing from
        ' this list keeps whatever state it had when a user without a permissao row is selected,
        ' even though Rotina_Salvar still stores it.
        chk_centro_custo.Checked = True
        chk_forma_pagamento.Checked = True
        chk_condicao_pagamento.Checked = True
        chk_observacoes_nfe.Checked = True
        chk_cfop.Checked = True
        chk_transportadora.Checked = True
        chk_carros.Checked = True
        chk_unidade_medida.Checked = True
        chk_familia.Checked = True
        chk_sub_familia.Checked = True
        chk_produtos.Checked = True
        chk_lista_preco.Checked = True
        chk_lista_estoque.Checked = True
        chk_lista_preco_valor_zero.Checked = True
        chk_lista_estoque_min_max.Checked = True
        chk_rma.Checked = True
        chk_cadastro_ordem_compra.Checked = True
        chk_reimpremir_ordem_compra.Checked = True
        chk_lista_ordem_compra.Checked = True
        chk_lista_produtos_comprados.Checked = True
        chk_cadastro_cliente.Checked = True
        chk_cadastro_contas_receber.Checked = True
        chk_cobracas_efetuadas.Checked = True
        chk_pesquisa_cliente.Checked = True
        chk_pesquisa_titulo_cliente.Checked = True
        chk_relacao_cliente.Checked = True
        chk_relacao_titulos_cliente.Checked = True
        chk_relacao_limite_credito.Checked = True
        chk_relacao_aniversariante.Checked = True
        chk_relacao_titulos_cr.Checked = True
        chk_relacao_maiores_clientes.Checked = True
        chk_baixa_varios_titulos_cr.Checked = True
        chk_cadastro_fornecedor.Checked = True
        chk_cadastro_contas_pagar.Checked = True
        chk_lancar_varios_titulos_cp.Checked = True
        chk_pesquisa_fornecedor.Checked = True
        chk_pesquisa_titulo_fornecedor.Checked = True
        chk_relacao_fornecedor.Checked = True
        chk_relacao_titulo_fornecedor.Checked = True
        chk_relacao_titulos_cp.Checked = True
        chk_baixa_varios_titulos_cp.Checked = True
        chk_cadastro_banco.Checked = True
        chk_cadastro_conta_corrente.Checked = True
        chk_historico_conta.Checked = True
        chk_conta_contabil.Checked = True
        chk_lancamento_cheque_compensado.Checked = True
        chk_cadastro_cheque_sem_fundos.Checked = True
        chk_relacao_saldo_conta_corrente.Checked = True
        chk_relacao_extrato_conta_corrente.Checked = True
        chk_lancamento_cheque_compensado.Checked = True
        chk_relacao_cheque_compensar.Checked = True
        chk_relacao_receita_despesa.Checked = True
        chk_cadastro_atendimento.Checked = True
        chk_vender.Checked = True
        chk_configura_venda.Checked = True
        chk_excluir_venda.Checked = True
        chk_custo_adicional.Checked = True
        chk_pesquisa_venda_dia.Checked = True
        chk_relacao_entrega_agendada.Checked = True
        chk_relacao_vales_excluidos.Checked = True
        chk_relacao_vendas.Checked = True
        chk_relacao_vendas_clientes.Checked = True
        chk_relacao_comissao.Checked = True
        chk_pos_venda.Checked = True
        chk_relacao_ordem_serviço.Checked = True
        chk_relacao_produtos_vendidos.Checked = True
        chk_nota_fiscal_entrada.Checked = True
        chk_cadastro_funcionario.Checked = True
        chk_observacao_usuario.Checked = True
        chk_perca_produto.Checked = True
        chk_lista_produto_perdido.Checked = True
        chk_equipe_montagem.Checked = True
        chk_controle_montagem.Checked = True
        chk_recibo_entrega_mercadoria.Checked = True
        chk_empresa.Checked = True
        chk_mensageiro.Checked = True
        chk_limpar_tabelas.Checked = True
        chk_permissao.Checked = True
        chk_relacao_atendimento.Checked = True
        chk_relacao_custo_adicional.Checked = True
        chk_lancamento_conta_corrente.Checked = True
        chk_nfe_saida.Checked = True
        chk_cad_backup.Checked = True
        chk_rel_atendimento_medicao.Checked = True
        chk_etiqueta_produto.Checked = True
        chk_cad_vale_funcionario.Checked = True
        chk_pesq_vale_funcionario.Checked = True
        chk_rel_nfe_entrada.Checked = True
        chk_rel_pos_venda.Checked = True
        chk_producao_funcionario.Checked = True
        chk_comparativo_venda.Checked = True
        chk_data_pedido_fabrica.Checked = True
        chk_rel_pedido_fabrica.Checked = True
        chk_cad_lcto_avulso_estoque.Checked = True
        chk_lista_casamento.Checked = True
        chk_rel_cobrancas_efetuadas.Checked = True
        chk_investimento_propaganda.Checked = True
        chk_rel_ordem_montagem.Checked = True
        chk_rel_fluxo_caixa.Checked = True
        chk_rel_orcamento.Checked = True
        chk_arquiteto.Checked = True
        chk_cad_falta_funcionario.Checked = True
        chk_cad_horas_extras.Checked = True
        chk_cad_montar_pagamento.Checked = True
        chk_cad_condominio.Checked = True
        chk_cad_financeira.Checked = True
        chk_rel_apuracao_resultado.Checked = True
        chk_cobracas_efetuadas.Checked = True
        chk_rel_cobrancas_efetuadas.Checked = True
        chk_rel_comissoes_externas.Checked = True
        chk_liberacao_financeira.Checked = True
        chk_revisao_projeto.Checked = True
        chk_acompanhamento_venda.Checked = True
        chk_cad_permuta.Checked = True
        chk_rel_kardex.Checked = True
        chk_rel_saida_funcionario.Checked = True
        chk_tipo_despesa.Checked = True
        chk_pesq_cp_por_receita.Checked = True
        chk_requisicao_compra.Checked = True
        chk_relacao_requisicao_compra.Checked = True
        chk_cartao_ponto.Checked = True
        chk_gerenciamento_atendimento.Checked = True
        chk_gerenciamento_venda.Checked = True
        chk_rel_nfe_saida.Checked = True
        chk_resumo_cliente.Checked = True
        chk_verifica_assistencia.Checked = True
        chk_astec_c_zero.Checked = True
        chk_altera_valor_promob.Checked = True
        chk_importar_romaneio.Checked = True
        chk_pesq_acompanha_atendimento.Checked = True
        chk_pesquisa_aniversariante.Checked = True
        chk_lanca_custo.Checked = True
        chk_gerenciamento_arquiteto.Checked = True
        chk_pesq_tit_agenda.Checked = True
    End Sub

    ''' <summary>
    ''' Clears only the rights checkboxes. The chosen user, txt_id_usuario and chk_marcar_desmascar
    ''' keep their state. If the select-all box was ticked, it stays ticked, so the next click on it
    ''' clears again and a second click ticks everything.
    ''' </summary>
    Private Sub Rotina_Limpar()
        ' Only the form changes here. The stored permissao row stays as it is until Rotina_Salvar
        ' deletes and rewrites it.
        chk_centro_custo.Checked = False
        chk_forma_pagamento.Checked = False
        chk_condicao_pagamento.Checked = False
        chk_observacoes_nfe.Checked = False
        chk_cfop.Checked = False
        chk_transportadora.Checked = False
        chk_carros.Checked = False
        chk_unidade_medida.Checked = False
        chk_familia.Checked = False
        chk_sub_familia.Checked = False
        chk_produtos.Checked = False
        chk_lista_preco.Checked = False
        chk_lista_estoque.Checked = False
        chk_lista_preco_valor_zero.Checked = False
        chk_lista_estoque_min_max.Checked = False
        chk_rma.Checked = False
        chk_cadastro_ordem_compra.Checked = False
        chk_reimpremir_ordem_compra.Checked = False
        chk_lista_ordem_compra.Checked = False
        chk_lista_produtos_comprados.Checked = False
        chk_cadastro_cliente.Checked = False
        chk_cadastro_contas_receber.Checked = False
        chk_cobracas_efetuadas.Checked = False
        chk_pesquisa_cliente.Checked = False
        chk_pesquisa_titulo_cliente.Checked = False
        chk_relacao_cliente.Checked = False
        chk_relacao_titulos_cliente.Checked = False
        chk_relacao_limite_credito.Checked = False
        chk_relacao_aniversariante.Checked = False
        chk_relacao_titulos_cr.Checked = False
        chk_relacao_maiores_clientes.Checked = False
        chk_baixa_varios_titulos_cr.Checked = False
        chk_cadastro_fornecedor.Checked = False
        chk_cadastro_contas_pagar.Checked = False
        chk_lancar_varios_titulos_cp.Checked = False
        chk_pesquisa_fornecedor.Checked = False
        chk_pesquisa_titulo_fornecedor.Checked = False
        chk_relacao_fornecedor.Checked = False
        chk_relacao_titulo_fornecedor.Checked = False
        chk_relacao_titulos_cp.Checked = False
        chk_baixa_varios_titulos_cp.Checked = False
        chk_cadastro_banco.Checked = False
        chk_cadastro_conta_corrente.Checked = False
        chk_historico_conta.Checked = False
        chk_conta_contabil.Checked = False
        chk_lancamento_cheque_compensado.Checked = False
        chk_cadastro_cheque_sem_fundos.Checked = False
        chk_relacao_saldo_conta_corrente.Checked = False
        chk_relacao_extrato_conta_corrente.Checked = False
        chk_lancamento_cheque_compensado.Checked = False
        chk_relacao_cheque_compensar.Checked = False
        chk_relacao_receita_despesa.Checked = False
        chk_cadastro_atendimento.Checked = False
        chk_vender.Checked = False
        chk_configura_venda.Checked = False
        chk_excluir_venda.Checked = False
        chk_custo_adicional.Checked = False
        chk_pesquisa_venda_dia.Checked = False
        chk_relacao_entrega_agendada.Checked = False
        chk_relacao_vales_excluidos.Checked = False
        chk_relacao_vendas.Checked = False
        chk_relacao_vendas_clientes.Checked = False
        chk_relacao_comissao.Checked = False
        chk_pos_venda.Checked = False
        chk_relacao_ordem_serviço.Checked = False
        chk_relacao_produtos_vendidos.Checked = False
        chk_nota_fiscal_entrada.Checked = False
        chk_cadastro_funcionario.Checked = False
        chk_observacao_usuario.Checked = False
        chk_perca_produto.Checked = False
        chk_lista_produto_perdido.Checked = False
        chk_equipe_montagem.Checked = False
        chk_controle_montagem.Checked = False
        chk_recibo_entrega_mercadoria.Checked = False
        chk_empresa.Checked = False
        chk_mensageiro.Checked = False
        chk_limpar_tabelas.Checked = False
        chk_permissao.Checked = False
        chk_relacao_atendimento.Checked = False
        chk_relacao_custo_adicional.Checked = False
        chk_lancamento_conta_corrente.Checked = False
        chk_nfe_saida.Checked = False
        chk_cad_backup.Checked = False
        chk_rel_atendimento_medicao.Checked = False
        chk_etiqueta_produto.Checked = False
        chk_cad_vale_funcionario.Checked = False
        chk_pesq_vale_funcionario.Checked = False
        chk_rel_nfe_entrada.Checked = False
        chk_rel_pos_venda.Checked = False
        chk_producao_funcionario.Checked = False
        chk_comparativo_venda.Checked = False
        chk_data_pedido_fabrica.Checked = False
        chk_rel_pedido_fabrica.Checked = False
        chk_cad_lcto_avulso_estoque.Checked = False
        chk_lista_casamento.Checked = False
        chk_rel_cobrancas_efetuadas.Checked = False
        chk_investimento_propaganda.Checked = False
        chk_rel_ordem_montagem.Checked = False
        chk_rel_fluxo_caixa.Checked = False
        chk_rel_orcamento.Checked = False
        chk_arquiteto.Checked = False
        chk_cad_falta_funcionario.Checked = False
        chk_cad_horas_extras.Checked = False
        chk_cad_montar_pagamento.Checked = False
        chk_cad_condominio.Checked = False
        chk_cad_financeira.Checked = False
        chk_rel_apuracao_resultado.Checked = False
        chk_cobracas_efetuadas.Checked = False
        chk_rel_comissoes_externas.Checked = False
        chk_liberacao_financeira.Checked = False
        chk_revisao_projeto.Checked = False
        chk_acompanhamento_venda.Checked = False
        chk_cad_permuta.Checked = False
        chk_rel_kardex.Checked = False
        chk_rel_saida_funcionario.Checked = False
        chk_tipo_despesa.Checked = False
        chk_pesq_cp_por_receita.Checked = False
        chk_requisicao_compra.Checked = False
        chk_relacao_requisicao_compra.Checked = False
        chk_cartao_ponto.Checked = False
        chk_gerenciamento_atendimento.Checked = False
        chk_gerenciamento_venda.Checked = False
        chk_rel_nfe_saida.Checked = False
        chk_resumo_cliente.Checked = False
        chk_verifica_assistencia.Checked = False
        chk_astec_c_zero.Checked = False
        chk_altera_valor_promob.Checked = False
        chk_importar_romaneio.Checked = False
        chk_pesq_acompanha_atendimento.Checked = False
        chk_pesquisa_aniversariante.Checked = False
        chk_lanca_custo.Checked = False
        chk_gerenciamento_arquiteto.Checked = False
        chk_pesq_tit_agenda.Checked = False
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires when Checked is set from code. Setting this box in code therefore
    ''' ticks or clears every right.
    ''' </summary>
    Private Sub chk_marcar_desmascar_CheckedChanged(sender As Object, e As EventArgs) Handles chk_marcar_desmascar.CheckedChanged
        ' Neither rotina_Marcar nor Rotina_Limpar assigns chk_marcar_desmascar, so calling them
        ' from this handler never raises CheckedChanged on this box again.
        If chk_marcar_desmascar.Checked = True Then
            Call rotina_Marcar()
        Else
            Call Rotina_Limpar()
        End If
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Call Rotina_Salvar()
    End Sub
    'Grava as permissões marcadas (uma coluna por caixa, como em Atualizar_Form)
    Private Sub Rotina_Salvar()
        ' An empty id means either that no name was resolved yet or that the last name typed
        ' matched no user, since the LostFocus handler clears the box in that case.
        If txt_id_usuario.Text = "" Then
            MsgBox("Informe o usuário.", MsgBoxStyle.Information, "Informação.")
            ' The user must leave the combo again for its LostFocus handler to fill txt_id_usuario
            ' before the next save attempt can pass this check.
            cmb_nome_usuario.Focus()
            Exit Sub
        End If
        ' Column names are matched to vCaixas strictly by position. Entry i is the column that
        ' stores vCaixas(i), so some pairs differ in name: chk_observacoes_nfe goes to observacao,
        ' chk_investimento_propaganda to rel_propaganda and chk_arquiteto to cad_arquiteto.
        ' Inserting or reordering in one array without the other silently writes rights into the
        ' wrong columns.
        Dim vCampos() As String = {"centro_custo", "forma_pagamento", "condicao_pagamento", "observacao", "cfop", "transportadora", "carros", "unidade_medida",
            "familia", "subfamilia", "produtos", "lista_preco", "lista_estoque", "lista_preco_valor_zero", "lista_estoque_min_max", "rma",
            "cadastro_ordem_compra", "reimprimir_ordem_compra", "lista_ordem_compra", "lista_produtos_comprados", "cadastro_cliente", "cadastro_contas_receber", "cobrancas_efetuadas", "pesquisa_cliente",
            "pesquisa_titulo_cliente", "relacao_cliente", "relacao_titulos_cliente", "relacao_limite_credito", "relacao_aniversariante", "relacao_titulos_cr", "relacao_maiores_clientes", "baixa_varios_titulos_cr",
            "cadastro_fornecedor", "cadastro_contas_pagar", "lancar_varios_titulos_cp", "pesquisa_fornecedor", "pesquisa_titulo_fornecedor", "relacao_fornecedor", "relacao_titulo_fornecedor", "relacao_titulos_cp",
            "baixa_varios_titulos_cp", "cadastro_banco", "cadastro_conta_corrente", "historico_conta", "conta_contabil", "lancamento_conta_corrente", "cadastro_cheque_sem_fundos", "relacao_saldo_conta_corrente",
            "relacao_extrato_conta_corrente", "lancamento_cheque_compensado", "relacao_cheque_compensar", "relacao_receita_despesa", "cadastro_atendimento", "vender", "configura_venda", "excluir_venda",
            "custo_adicional", "pesquisa_venda_dia", "relacao_entrega_agendada", "relacao_vales_excluidos", "relacao_vendas", "relacao_vendas_cliente", "relacao_comissao", "pos_venda",
            "relacao_produtos_vendidos", "nota_fiscal_entrada", "cadastro_funcionario", "observacao_usuario", "perca_produto", "lista_produto_perdido", "equipe_montagem", "controle_montagem",
            "recibo_entrega_mercadoria", "empresa", "mensageiro", "limpar_tabelas", "permissao", "relacao_atendimento", "relacao_custo_adicional", "nfe_saida",
            "cad_backup", "rel_atendimento_medicao", "etiqueta_produto", "cad_vale_funcionario", "pesq_vale_funcionario", "rel_nfe_entrada", "rel_pos_venda", "producao_funcionario",
            "comparativo_venda", "data_pedido_fabrica", "rel_pedido_fabrica", "cad_lcto_avulso_estoque", "lista_casamento", "rel_cobrancas_efetuadas", "rel_propaganda", "rel_ordem_montagem",
            "rel_fluxo_caixa", "rel_orcamento", "cad_arquiteto", "cad_falta_funcionario", "cad_horas_extras", "cad_montar_pagamento", "cad_condominio", "cad_financeira",
            "rel_apuracao_resultado", "rel_comissoes_externas", "liberacao_financeira", "revisao_projeto", "acompanhamento_venda", "cad_permuta", "rel_kardex", "rel_saida_funcionario",
            "tipo_despesa", "pesq_cp_por_receita", "requisicao_compra", "relacao_requisicao_compra", "cartao_ponto", "gerenciamento_atendimento", "gerenciamento_venda", "rel_nfe_saida",
            "resumo_cliente", "verifica_assistencia", "astec_c_zero", "altera_valor_promob", "importar_romaneio", "pesq_acompanha_atendimento", "pesquisa_aniversariante", "lanca_custo",
            "gerenciamento_arquiteto", "pesq_tit_agenda"}
        ' Must hold at least as many boxes as vCampos has names, because the save loop indexes
        ' vCaixas(i) for every column. A shorter array raises IndexOutOfRangeException after the
        ' old row has already been deleted. A box left out of this array is shown and toggled on
        ' screen but never stored.
        Dim vCaixas() As CheckBox = {chk_centro_custo, chk_forma_pagamento, chk_condicao_pagamento, chk_observacoes_nfe, chk_cfop, chk_transportadora,
            chk_carros, chk_unidade_medida, chk_familia, chk_sub_familia, chk_produtos, chk_lista_preco,
            chk_lista_estoque, chk_lista_preco_valor_zero, chk_lista_estoque_min_max, chk_rma, chk_cadastro_ordem_compra, chk_reimpremir_ordem_compra,
            chk_lista_ordem_compra, chk_lista_produtos_comprados, chk_cadastro_cliente, chk_cadastro_contas_receber, chk_cobracas_efetuadas, chk_pesquisa_cliente,
            chk_pesquisa_titulo_cliente, chk_relacao_cliente, chk_relacao_titulos_cliente, chk_relacao_limite_credito, chk_relacao_aniversariante, chk_relacao_titulos_cr,
            chk_relacao_maiores_clientes, chk_baixa_varios_titulos_cr, chk_cadastro_fornecedor, chk_cadastro_contas_pagar, chk_lancar_varios_titulos_cp, chk_pesquisa_fornecedor,
            chk_pesquisa_titulo_fornecedor, chk_relacao_fornecedor, chk_relacao_titulo_fornecedor, chk_relacao_titulos_cp, chk_baixa_varios_titulos_cp, chk_cadastro_banco,
            chk_cadastro_conta_corrente, chk_historico_conta, chk_conta_contabil, chk_lancamento_conta_corrente, chk_cadastro_cheque_sem_fundos, chk_relacao_saldo_conta_corrente,
            chk_relacao_extrato_conta_corrente, chk_lancamento_cheque_compensado, chk_relacao_cheque_compensar, chk_relacao_receita_despesa, chk_cadastro_atendimento, chk_vender,
            chk_configura_venda, chk_excluir_venda, chk_custo_adicional, chk_pesquisa_venda_dia, chk_relacao_entrega_agendada, chk_relacao_vales_excluidos,
            chk_relacao_vendas, chk_relacao_vendas_clientes, chk_relacao_comissao, chk_pos_venda, chk_relacao_produtos_vendidos, chk_nota_fiscal_entrada,
            chk_cadastro_funcionario, chk_observacao_usuario, chk_perca_produto, chk_lista_produto_perdido, chk_equipe_montagem, chk_controle_montagem,
            chk_recibo_entrega_mercadoria, chk_empresa, chk_mensageiro, chk_limpar_tabelas, chk_permissao, chk_relacao_atendimento,
            chk_relacao_custo_adicional, chk_nfe_saida, chk_cad_backup, chk_rel_atendimento_medicao, chk_etiqueta_produto, chk_cad_vale_funcionario,
            chk_pesq_vale_funcionario, chk_rel_nfe_entrada, chk_rel_pos_venda, chk_producao_funcionario, chk_comparativo_venda, chk_data_pedido_fabrica,
            chk_rel_pedido_fabrica, chk_cad_lcto_avulso_estoque, chk_lista_casamento, chk_rel_cobrancas_efetuadas, chk_investimento_propaganda, chk_rel_ordem_montagem,
            chk_rel_fluxo_caixa, chk_rel_orcamento, chk_arquiteto, chk_cad_falta_funcionario, chk_cad_horas_extras, chk_cad_montar_pagamento,
            chk_cad_condominio, chk_cad_financeira, chk_rel_apuracao_resultado, chk_rel_comissoes_externas, chk_liberacao_financeira, chk_revisao_projeto,
            chk_acompanhamento_venda, chk_cad_permuta, chk_rel_kardex, chk_rel_saida_funcionario, chk_tipo_despesa, chk_pesq_cp_por_receita,
            chk_requisicao_compra, chk_relacao_requisicao_compra, chk_cartao_ponto, chk_gerenciamento_atendimento, chk_gerenciamento_venda, chk_rel_nfe_saida,
            chk_resumo_cliente, chk_verifica_assistencia, chk_astec_c_zero, chk_altera_valor_promob, chk_importar_romaneio, chk_pesq_acompanha_atendimento,
            chk_pesquisa_aniversariante, chk_lanca_custo, chk_gerenciamento_arquiteto, chk_pesq_tit_agenda}
        ' The old rows for this id are removed first, so this save leaves a single row for the
        ' user, however many existed before.
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "delete from permissao where id_usuario = ?"
        ' The empty parameter name means binding is positional, to the single ? in the command
        ' text. Size is the length of the id text, with a floor of 1. Because the check above
        ' guarantees the id is not empty, the floor never changes the size here.
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txt_id_usuario.Text)), txt_id_usuario.Text))
        ' If the insert below then fails, the user is left with no permissao row. The LostFocus
        ' lookup shows such a user with every box ticked.
        cmd.Execute()
        ' A fresh Command starts with an empty Parameters collection. Reusing the delete command
        ' would leave its id parameter first and shift every value by one.
        cmd = New ADODB.Command
        cmd.ActiveConnection = Conexao
        ' Space(n) yields n blanks and each one becomes ",?", so the values list holds one
        ' placeholder for the id plus one per column. For example, with vCampos = {"a","b","c"}
        ' the text becomes "insert into permissao (id_usuario,a,b,c) values (?,?,?,?)".
        cmd.CommandText = "insert into permissao (id_usuario," & Join(vCampos, ",") & ") values (?" & Replace(Space(vCampos.Length), " ", ",?") & ")"
        ' The id is appended first to match the first ? and the id_usuario column, using the same
        ' size rule as the delete.
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txt_id_usuario.Text)), txt_id_usuario.Text))
        ' The bounds come from vCampos, so parameters are appended in column order after the id,
        ' one per name.
        For i = 0 To vCampos.Length - 1
            ' Each right is sent as the one-character string "1" when its box is ticked and "0"
            ' otherwise, which is why the size is fixed at 1.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 1, IIf(vCaixas(i).Checked, "1", "0")))
        Next
        ' Nothing is written for this row until this single execute, so the box states read in the
        ' loop are the ones that get stored.
        cmd.Execute()
        ' There is no error handler in this routine, so an ADO error from either execute
        ' propagates out before this message, and the message appears only after both commands
        ' ran.
        MsgBox("Permissões gravadas.", MsgBoxStyle.Information, "Informação.")
    End Sub
End Class
