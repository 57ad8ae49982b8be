' Loads a saved set of permission flags into the form's check boxes, one box per named field read
' through TB. Atualizar_Form first calls Rotina_Limpar, then switches to resume-next error
' handling and copies each field into its box in turn. The boxes therefore end up showing exactly
' the flags that could be read. The routine reads fields without moving or testing TB, so TB must
' already expose the record to show when it is called. Nothing is written back from the boxes
' here.
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frm_cad_permissao
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing; its whole effect is on the Checked state of the
    ''' boxes. Each box it sets is driven by one field name given as a string. Adding a permission
    ''' means adding a box, adding a line here with the exact field name, and having a field of that
    ''' name readable through TB.
    ''' </summary>
    Private Sub Atualizar_Form()

        ' If a line fails, that line is skipped and the next one runs, and no error ever reaches
        ' the caller. All boxes are cleared first, so a missing column, a DBNull value or a value
        ' that cannot become Boolean leaves only that box unticked. If the record itself cannot be
        ' read, every line fails and every box stays unticked.
        Call Rotina_Limpar()
        ' The handler is switched on only after Rotina_Limpar, so an error raised while clearing
        ' still reaches the caller. From here on, errors are swallowed until the Sub ends. Because
        ' they are silent, a wrong field name shows up only as a box that never ticks, not as an
        ' exception.
        On Error Resume Next

        ' Each line works the same way. The field value is converted to Boolean as the IIf
        ' condition, IIf returns the Integer 1 or 0 as Object, and that is converted back to
        ' Boolean for Checked. A value of 1 or -1 gives 1 and a ticked box, and 0 gives 0 and an
        ' unticked box. Assigning the Object result to Boolean compiles only with Option Strict
        ' Off. IIf evaluates both 1 and 0 whatever the condition, which has no effect here since
        ' both are constants.
        chk_centro_custo.Checked = IIf(TB.Fields("centro_custo").Value, 1, 0)
        ' Setting Checked raises the box's CheckedChanged event only when the state actually
        ' changes. Any handler attached to these boxes therefore runs during the load for each
        ' flag that turns on after the clearing.
        chk_forma_pagamento.Checked = IIf(TB.Fields("forma_pagamento").Value, 1, 0)
        chk_condicao_pagamento.Checked = IIf(TB.Fields("condicao_pagamento").Value, 1, 0)
        ' The box and field names differ here: observacoes_nfe on the form, observacao in the
        ' data. Only the string inside Fields must match the field, so renaming the box does not
        ' affect this read.
        chk_observacoes_nfe.Checked = IIf(TB.Fields("observacao").Value, 1, 0)
        chk_cfop.Checked = IIf(TB.Fields("cfop").Value, 1, 0)
        chk_transportadora.Checked = IIf(TB.Fields("transportadora").Value, 1, 0)
        chk_carros.Checked = IIf(TB.Fields("carros").Value, 1, 0)
        chk_unidade_medida.Checked = IIf(TB.Fields("unidade_medida").Value, 1, 0)
        chk_familia.Checked = IIf(TB.Fields("familia").Value, 1, 0)
        ' The field name is subfamilia, without the underscore that the box name has.
        chk_sub_familia.Checked = IIf(TB.Fields("subfamilia").Value, 1, 0)
        chk_produtos.Checked = IIf(TB.Fields("produtos").Value, 1, 0)
        chk_lista_preco.Checked = IIf(TB.Fields("lista_preco").Value, 1, 0)
        chk_lista_estoque.Checked = IIf(TB.Fields("lista_estoque").Value, 1, 0)
        chk_lista_preco_valor_zero.Checked = IIf(TB.Fields("lista_preco_valor_zero").Value, 1, 0)
        chk_lista_estoque_min_max.Checked = IIf(TB.Fields("lista_estoque_min_max").Value, 1, 0)
        chk_rma.Checked = IIf(TB.Fields("rma").Value, 1, 0)
        chk_cadastro_ordem_compra.Checked = IIf(TB.Fields("cadastro_ordem_compra").Value, 1, 0)
        ' The box name spells reimpremir while the field is reimprimir, so keep the field string
        ' as it is when editing.
        chk_reimpremir_ordem_compra.Checked = IIf(TB.Fields("reimprimir_ordem_compra").Value, 1, 0)
        chk_lista_ordem_compra.Checked = IIf(TB.Fields("lista_ordem_compra").Value, 1, 0)
        chk_lista_produtos_comprados.Checked = IIf(TB.Fields("lista_produtos_comprados").Value, 1, 0)
        chk_cadastro_cliente.Checked = IIf(TB.Fields("cadastro_cliente").Value, 1, 0)
        chk_cadastro_contas_receber.Checked = IIf(TB.Fields("cadastro_contas_receber").Value, 1, 0)
        ' The box chk_cobracas_efetuadas reads the field cobrancas_efetuadas, and the two
        ' spellings are independent of each other.
        chk_cobracas_efetuadas.Checked = IIf(TB.Fields("cobrancas_efetuadas").Value, 1, 0)
        chk_pesquisa_cliente.Checked = IIf(TB.Fields("pesquisa_cliente").Value, 1, 0)
        chk_pesquisa_titulo_cliente.Checked = IIf(TB.Fields("pesquisa_titulo_cliente").Value, 1, 0)
        chk_relacao_cliente.Checked = IIf(TB.Fields("relacao_cliente").Value, 1, 0)
        chk_relacao_titulos_cliente.Checked = IIf(TB.Fields("relacao_titulos_cliente").Value, 1, 0)
        chk_relacao_limite_credito.Checked = IIf(TB.Fields("relacao_limite_credito").Value, 1, 0)
        chk_relacao_aniversariante.Checked = IIf(TB.Fields("relacao_aniversariante").Value, 1, 0)
        chk_relacao_titulos_cr.Checked = IIf(TB.Fields("relacao_titulos_cr").Value, 1, 0)
        chk_relacao_maiores_clientes.Checked = IIf(TB.Fields("relacao_maiores_clientes").Value, 1, 0)
        chk_baixa_varios_titulos_cr.Checked = IIf(TB.Fields("baixa_varios_titulos_cr").Value, 1, 0)
        chk_cadastro_fornecedor.Checked = IIf(TB.Fields("cadastro_fornecedor").Value, 1, 0)
        chk_cadastro_contas_pagar.Checked = IIf(TB.Fields("cadastro_contas_pagar").Value, 1, 0)
        chk_lancar_varios_titulos_cp.Checked = IIf(TB.Fields("lancar_varios_titulos_cp").Value, 1, 0)
        chk_pesquisa_fornecedor.Checked = IIf(TB.Fields("pesquisa_fornecedor").Value, 1, 0)
        chk_pesquisa_titulo_fornecedor.Checked = IIf(TB.Fields("pesquisa_titulo_fornecedor").Value, 1, 0)
        chk_relacao_fornecedor.Checked = IIf(TB.Fields("relacao_fornecedor").Value, 1, 0)
        chk_relacao_titulo_fornecedor.Checked = IIf(TB.Fields("relacao_titulo_fornecedor").Value, 1, 0)
        chk_relacao_titulos_cp.Checked = IIf(TB.Fields("relacao_titulos_cp").Value, 1, 0)
        chk_baixa_varios_titulos_cp.Checked = IIf(TB.Fields("baixa_varios_titulos_cp").Value, 1, 0)
        chk_cadastro_banco.Checked = IIf(TB.Fields("cadastro_banco").Value, 1, 0)
        chk_cadastro_conta_corrente.Checked = IIf(TB.Fields("cadastro_conta_corrente").Value, 1, 0)
        chk_historico_conta.Checked = IIf(TB.Fields("historico_conta").Value, 1, 0)
        chk_conta_contabil.Checked = IIf(TB.Fields("conta_contabil").Value, 1, 0)
        chk_lancamento_conta_corrente.Checked = IIf(TB.Fields("lancamento_conta_corrente").Value, 1, 0)
        chk_cadastro_cheque_sem_fundos.Checked = IIf(TB.Fields("cadastro_cheque_sem_fundos").Value, 1, 0)
        chk_relacao_saldo_conta_corrente.Checked = IIf(TB.Fields("relacao_saldo_conta_corrente").Value, 1, 0)
        chk_relacao_extrato_conta_corrente.Checked = IIf(TB.Fields("relacao_extrato_conta_corrente").Value, 1, 0)
        chk_lancamento_cheque_compensado.Checked = IIf(TB.Fields("lancamento_cheque_compensado").Value, 1, 0)
        chk_relacao_cheque_compensar.Checked = IIf(TB.Fields("relacao_cheque_compensar").Value, 1, 0)
        chk_relacao_receita_despesa.Checked = IIf(TB.Fields("relacao_receita_despesa").Value, 1, 0)
        chk_cadastro_atendimento.Checked = IIf(TB.Fields("cadastro_atendimento").Value, 1, 0)
        chk_vender.Checked = IIf(TB.Fields("vender").Value, 1, 0)
        chk_configura_venda.Checked = IIf(TB.Fields("configura_venda").Value, 1, 0)
        chk_excluir_venda.Checked = IIf(TB.Fields("excluir_venda").Value, 1, 0)
        chk_custo_adicional.Checked = IIf(TB.Fields("custo_adicional").Value, 1, 0)
        chk_pesquisa_venda_dia.Checked = IIf(TB.Fields("pesquisa_venda_dia").Value, 1, 0)
        chk_relacao_entrega_agendada.Checked = IIf(TB.Fields("relacao_entrega_agendada").Value, 1, 0)
        chk_relacao_vales_excluidos.Checked = IIf(TB.Fields("relacao_vales_excluidos").Value, 1, 0)
        chk_relacao_vendas.Checked = IIf(TB.Fields("relacao_vendas").Value, 1, 0)
        ' The box name is plural while the field name is singular: relacao_vendas_cliente.
        chk_relacao_vendas_clientes.Checked = IIf(TB.Fields("relacao_vendas_cliente").Value, 1, 0)
        chk_relacao_comissao.Checked = IIf(TB.Fields("relacao_comissao").Value, 1, 0)
        chk_pos_venda.Checked = IIf(TB.Fields("pos_venda").Value, 1, 0)
        ' The box name contains ç while the field string uses a plain c. VB identifiers allow the
        ' accented letter, but the lookup needs the field's own spelling.
        chk_relacao_ordem_serviço.Checked = IIf(TB.Fields("relacao_ordem_servico").Value, 1, 0)
        chk_relacao_produtos_vendidos.Checked = IIf(TB.Fields("relacao_produtos_vendidos").Value, 1, 0)
        chk_nota_fiscal_entrada.Checked = IIf(TB.Fields("nota_fiscal_entrada").Value, 1, 0)
        chk_cadastro_funcionario.Checked = IIf(TB.Fields("cadastro_funcionario").Value, 1, 0)
        chk_observacao_usuario.Checked = IIf(TB.Fields("observacao_usuario").Value, 1, 0)
        chk_perca_produto.Checked = IIf(TB.Fields("perca_produto").Value, 1, 0)
        chk_lista_produto_perdido.Checked = IIf(TB.Fields("lista_produto_perdido").Value, 1, 0)
        chk_equipe_montagem.Checked = IIf(TB.Fields("equipe_montagem").Value, 1, 0)
        chk_controle_montagem.Checked = IIf(TB.Fields("controle_montagem").Value, 1, 0)
        chk_recibo_entrega_mercadoria.Checked = IIf(TB.Fields("recibo_entrega_mercadoria").Value, 1, 0)
        chk_empresa.Checked = IIf(TB.Fields("empresa").Value, 1, 0)
        chk_mensageiro.Checked = IIf(TB.Fields("mensageiro").Value, 1, 0)
        chk_limpar_tabelas.Checked = IIf(TB.Fields("limpar_tabelas").Value, 1, 0)
        ' The permissao flag is read like every other flag here, with no special handling.
        chk_permissao.Checked = IIf(TB.Fields("permissao").Value, 1, 0)
        chk_relacao_atendimento.Checked = IIf(TB.Fields("relacao_atendimento").Value, 1, 0)
        chk_relacao_custo_adicional.Checked = IIf(TB.Fields("relacao_custo_adicional").Value, 1, 0)
        chk_lancamento_conta_corrente.Checked = IIf(TB.Fields("lancamento_conta_corrente").Value, 1, 0)
        chk_nfe_saida.Checked = IIf(TB.Fields("nfe_saida").Value, 1, 0)
        chk_cad_backup.Checked = IIf(TB.Fields("cad_backup").Value, 1, 0)
        chk_rel_atendimento_medicao.Checked = IIf(TB.Fields("rel_atendimento_medicao").Value, 1, 0)
        chk_etiqueta_produto.Checked = IIf(TB.Fields("etiqueta_produto").Value, 1, 0)
        chk_cad_vale_funcionario.Checked = IIf(TB.Fields("cad_vale_funcionario").Value, 1, 0)
        chk_pesq_vale_funcionario.Checked = IIf(TB.Fields("pesq_vale_funcionario").Value, 1, 0)
        chk_rel_nfe_entrada.Checked = IIf(TB.Fields("rel_nfe_entrada").Value, 1, 0)
        chk_rel_pos_venda.Checked = IIf(TB.Fields("rel_pos_venda").Value, 1, 0)
        chk_producao_funcionario.Checked = IIf(TB.Fields("producao_funcionario").Value, 1, 0)
        chk_comparativo_venda.Checked = IIf(TB.Fields("comparativo_venda").Value, 1, 0)
        chk_data_pedido_fabrica.Checked = IIf(TB.Fields("data_pedido_fabrica").Value, 1, 0)
        chk_rel_pedido_fabrica.Checked = IIf(TB.Fields("rel_pedido_fabrica").Value, 1, 0)
        chk_cad_lcto_avulso_estoque.Checked = IIf(TB.Fields("cad_lcto_avulso_estoque").Value, 1, 0)
        chk_lista_casamento.Checked = IIf(TB.Fields("lista_casamento").Value, 1, 0)
        chk_rel_cobrancas_efetuadas.Checked = IIf(TB.Fields("rel_cobrancas_efetuadas").Value, 1, 0)
        ' The box is named for investimento_propaganda but reads the rel_propaganda field, so
        ' searching the field list for the box name will not find its column.
        chk_investimento_propaganda.Checked = IIf(TB.Fields("rel_propaganda").Value, 1, 0)
        chk_rel_ordem_montagem.Checked = IIf(TB.Fields("rel_ordem_montagem").Value, 1, 0)
        chk_rel_fluxo_caixa.Checked = IIf(TB.Fields("rel_fluxo_caixa").Value, 1, 0)
        chk_rel_orcamento.Checked = IIf(TB.Fields("rel_orcamento").Value, 1, 0)
        ' chk_arquiteto reads cad_arquiteto. The separate gerenciamento_arquiteto flag further
        ' down has its own box and field.
        chk_arquiteto.Checked = IIf(TB.Fields("cad_arquiteto").Value, 1, 0)
        chk_cad_falta_funcionario.Checked = IIf(TB.Fields("cad_falta_funcionario").Value, 1, 0)
        chk_cad_horas_extras.Checked = IIf(TB.Fields("cad_horas_extras").Value, 1, 0)
        chk_cad_montar_pagamento.Checked = IIf(TB.Fields("cad_montar_pagamento").Value, 1, 0)
        chk_cad_condominio.Checked = IIf(TB.Fields("cad_condominio").Value, 1, 0)
        chk_cad_financeira.Checked = IIf(TB.Fields("cad_financeira").Value, 1, 0)
        chk_rel_apuracao_resultado.Checked = IIf(TB.Fields("rel_apuracao_resultado").Value, 1, 0)
        chk_rel_comissoes_externas.Checked = IIf(TB.Fields("rel_comissoes_externas").Value, 1, 0)
        chk_liberacao_financeira.Checked = IIf(TB.Fields("liberacao_financeira").Value, 1, 0)
        chk_revisao_projeto.Checked = IIf(TB.Fields("revisao_projeto").Value, 1, 0)
        chk_acompanhamento_venda.Checked = IIf(TB.Fields("acompanhamento_venda").Value, 1, 0)
        chk_cad_permuta.Checked = IIf(TB.Fields("cad_permuta").Value, 1, 0)
        chk_rel_kardex.Checked = IIf(TB.Fields("rel_kardex").Value, 1, 0)
        chk_rel_saida_funcionario.Checked = IIf(TB.Fields("rel_saida_funcionario").Value, 1, 0)
        chk_tipo_despesa.Checked = IIf(TB.Fields("tipo_despesa").Value, 1, 0)
        chk_pesq_cp_por_receita.Checked = IIf(TB.Fields("pesq_cp_por_receita").Value, 1, 0)
        chk_requisicao_compra.Checked = IIf(TB.Fields("requisicao_compra").Value, 1, 0)
        chk_relacao_requisicao_compra.Checked = IIf(TB.Fields("relacao_requisicao_compra").Value, 1, 0)
        chk_cartao_ponto.Checked = IIf(TB.Fields("cartao_ponto").Value, 1, 0)
        chk_gerenciamento_atendimento.Checked = IIf(TB.Fields("gerenciamento_atendimento").Value, 1, 0)
        chk_gerenciamento_venda.Checked = IIf(TB.Fields("gerenciamento_venda").Value, 1, 0)
        chk_rel_nfe_saida.Checked = IIf(TB.Fields("rel_nfe_saida").Value, 1, 0)
        chk_resumo_cliente.Checked = IIf(TB.Fields("resumo_cliente").Value, 1, 0)
        chk_verifica_assistencia.Checked = IIf(TB.Fields("verifica_assistencia").Value, 1, 0)
        ' Lines need no particular order, because each reads one field and sets one box. A failure
        ' on one line affects only that box, and moving lines around changes nothing.
        chk_astec_c_zero.Checked = IIf(TB.Fields("astec_c_zero").Value, 1, 0)
        chk_altera_valor_promob.Checked = IIf(TB.Fields("altera_valor_promob").Value, 1, 0)
        chk_importar_romaneio.Checked = IIf(TB.Fields("importar_romaneio").Value, 1, 0)
        chk_pesq_acompanha_atendimento.Checked = IIf(TB.Fields("pesq_acompanha_atendimento").Value, 1, 0)
        chk_pesquisa_aniversariante.Checked = IIf(TB.Fields("pesquisa_aniversariante").Value, 1, 0)
        chk_lanca_custo.Checked = IIf(TB.Fields("lanca_custo").Value, 1, 0)
        chk_gerenciamento_arquiteto.Checked = IIf(TB.Fields("gerenciamento_arquiteto").Value, 1, 0)
        ' This is the last flag read. After it the routine ends and the resume-next handling ends
        ' with it, so the caller's own error handling applies again.
        chk_pesq_tit_agenda.Checked = IIf(TB.Fields("pesq_tit_agenda").Value, 1, 0)

    End Sub


End Class
