' Lets an operator tick or clear every permission checkbox on the form in one action, and hands
' saving to Rotina_Salvar. The master checkbox chk_marcar_desmascar drives the bulk actions. Its
' CheckedChanged handler calls rotina_Marcar when it becomes ticked and Rotina_Limpar when it
' becomes unticked. The two routines work on the form's checkbox controls directly, and those
' controls are the only state they share. Nothing is written anywhere except the Checked property
' of each control.
Partial Public Class frm_cad_permissao
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ticks every permission checkbox named below with one direct assignment per control, under
    ''' the same section headings that Rotina_Limpar uses. The two routines are meant to mirror each
    ''' other. A checkbox added to the form needs a line here and a line in Rotina_Limpar; otherwise
    ''' the master toggle would tick it but never clear it, or the reverse. A box that goes from
    ''' False to True raises its own CheckedChanged event, and a box that is already ticked raises
    ''' nothing.
    ''' </summary>
    Private Sub rotina_Marcar()

        '/****cadastro****/
        chk_centro_custo.Checked = True
        ' Each line touches one separate control, so the order of lines inside a group does not
        ' change the final result.
        chk_forma_pagamento.Checked = True
        chk_condicao_pagamento.Checked = True
        chk_observacoes_nfe.Checked = True
        chk_cfop.Checked = True
        chk_transportadora.Checked = True
        chk_carros.Checked = True

        '/****cadastro produtos****/
        chk_unidade_medida.Checked = True
        chk_familia.Checked = True
        chk_sub_familia.Checked = True
        chk_produtos.Checked = True


        '/****relacao produtos****/
        chk_lista_preco.Checked = True
        chk_lista_estoque.Checked = True
        chk_lista_preco_valor_zero.Checked = True
        chk_lista_estoque_min_max.Checked = True


        '/ ****cadastro ordem de compra**** /
        chk_rma.Checked = True
        chk_cadastro_ordem_compra.Checked = True
        chk_reimpremir_ordem_compra.Checked = True

        '/relacao estoque/
        chk_lista_ordem_compra.Checked = True
        chk_lista_produtos_comprados.Checked = True

        '/financeiro/
        '/ ****cadastro clientes**** /
        chk_cadastro_cliente.Checked = True
        ' The customer group includes chk_cobracas_efetuadas, which is ticked again further down
        ' in this routine.
        chk_cadastro_contas_receber.Checked = True
        chk_cadastro_credito_cliente.Checked = True
        chk_cobracas_efetuadas.Checked = True
        chk_pesquisa_cliente.Checked = True
        chk_pesquisa_titulo_cliente.Checked = True
        chk_valores_a_receber.Checked = True
        chk_alterar_status_cliente.Checked = True

        '/relacao contas receber/
        chk_relacao_cliente.Checked = True
        chk_relacao_titulos_cliente.Checked = True
        chk_relacao_limite_credito.Checked = True
        chk_relacao_aniversariante.Checked = True
        chk_relacao_titulos_cr.Checked = True
        chk_relacao_maiores_clientes.Checked = True

        '/ ****baixar titulos cliente****/
        chk_baixa_varios_titulos_cr.Checked = True

        '/cadastro fornecedores/
        chk_cadastro_fornecedor.Checked = True
        chk_cadastro_contas_pagar.Checked = True
        chk_lancar_varios_titulos_cp.Checked = True

        '/pesquisa fornecedores/
        chk_pesquisa_fornecedor.Checked = True
        chk_pesquisa_titulo_fornecedor.Checked = True


        '/relacao contas pagar/
        chk_relacao_fornecedor.Checked = True
        chk_relacao_titulo_fornecedor.Checked = True
        chk_relacao_titulos_cp.Checked = True
        chk_baixa_varios_titulos_cp.Checked = True

        chk_cadastro_banco.Checked = True
        chk_cadastro_conta_corrente.Checked = True
        chk_historico_conta.Checked = True
        chk_conta_contabil.Checked = True

        '/movimentações/
        chk_lancamento_cheque_compensado.Checked = True
        chk_cadastro_cheque_sem_fundos.Checked = True
        chk_relacao_saldo_conta_corrente.Checked = True
        chk_relacao_extrato_conta_corrente.Checked = True
        ' chk_lancamento_cheque_compensado is already ticked at the start of this group. Assigning
        ' the same value again changes nothing and raises no second CheckedChanged.
        chk_lancamento_cheque_compensado.Checked = True
        chk_relacao_cheque_compensar.Checked = True

        chk_relacao_receita_despesa.Checked = True

        '/vendas/
        chk_cadastro_atendimento.Checked = True
        chk_vender.Checked = True
        chk_configura_venda.Checked = True
        chk_excluir_venda.Checked = True
        chk_custo_adicional.Checked = True

        ' chk_pesquisa_venda_dia stands apart from the headed groups but is set exactly like them.
        chk_pesquisa_venda_dia.Checked = True

        '/gerencia vendas/
        chk_relacao_entrega_agendada.Checked = True
        chk_relacao_vales_excluidos.Checked = True
        chk_relacao_vendas.Checked = True
        chk_relacao_vendas_clientes.Checked = True
        chk_relacao_comissao.Checked = True

        chk_pos_venda.Checked = True
        chk_relacao_ordem_serviço.Checked = True
        chk_relacao_produtos_vendidos.Checked = True
        chk_nota_fiscal_entrada.Checked = True

        '/funcionarios/
        chk_cadastro_funcionario.Checked = True
        chk_observacao_usuario.Checked = True
        chk_perca_produto.Checked = True
        chk_lista_produto_perdido.Checked = True
        chk_equipe_montagem.Checked = True
        chk_controle_montagem.Checked = True
        chk_recibo_entrega_mercadoria.Checked = True

        ' chk_empresa has no heading of its own. It is ticked here and cleared at the matching
        ' point in Rotina_Limpar.
        chk_empresa.Checked = True

        '/utilitarios/
        chk_mensageiro.Checked = True
        chk_limpar_tabelas.Checked = True
        chk_permissao.Checked = True

        ' From here on the assignments follow no section headings. They are kept in the same order
        ' as in Rotina_Limpar so the two lists can be compared line by line.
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
        ' chk_cobracas_efetuadas and chk_rel_cobrancas_efetuadas were both ticked earlier in this
        ' routine, so these two lines leave the state unchanged.
        chk_cobracas_efetuadas.Checked = True
        chk_rel_cobrancas_efetuadas.Checked = True
        chk_rel_comissoes_externas.Checked = True
        chk_liberacao_financeira.Checked = True
        chk_revisao_projeto.Checked = True
        chk_acompanhamento_venda.Checked = True
        chk_cad_permuta.Checked = True
        ' chk_rel_kardex is the last box in both routines. Any box appended to the form belongs
        ' after it in both lists.
        chk_rel_kardex.Checked = True
    End Sub

    ''' <summary>
    ''' Clears the same controls that rotina_Marcar ticks by setting each Checked to False. Example:
    ''' with only chk_vender, chk_cfop and chk_rma ticked by hand, this routine raises
    ''' CheckedChanged on those three alone and leaves every listed box unticked. Controls not named
    ''' here keep their state, and that includes chk_marcar_desmascar itself.
    ''' </summary>
    Private Sub Rotina_Limpar()
        '/****cadastro****/
        chk_centro_custo.Checked = False
        chk_forma_pagamento.Checked = False
        chk_condicao_pagamento.Checked = False
        chk_observacoes_nfe.Checked = False
        chk_cfop.Checked = False
        chk_transportadora.Checked = False
        chk_carros.Checked = False

        '/****cadastro produtos****/
        chk_unidade_medida.Checked = False
        chk_familia.Checked = False
        chk_sub_familia.Checked = False
        chk_produtos.Checked = False


        '/****relacao produtos****/
        chk_lista_preco.Checked = False
        chk_lista_estoque.Checked = False
        chk_lista_preco_valor_zero.Checked = False
        chk_lista_estoque_min_max.Checked = False


        '/ ****cadastro ordem de compra**** /
        chk_rma.Checked = False
        chk_cadastro_ordem_compra.Checked = False
        chk_reimpremir_ordem_compra.Checked = False

        '/relacao estoque/
        chk_lista_ordem_compra.Checked = False
        chk_lista_produtos_comprados.Checked = False

        '/financeiro/
        '/ ****cadastro clientes**** /
        chk_cadastro_cliente.Checked = False
        chk_cadastro_contas_receber.Checked = False
        chk_cadastro_credito_cliente.Checked = False
        ' chk_cobracas_efetuadas is cleared here and again near the end of this routine. The
        ' second assignment has no effect.
        chk_cobracas_efetuadas.Checked = False
        chk_pesquisa_cliente.Checked = False
        chk_pesquisa_titulo_cliente.Checked = False
        chk_valores_a_receber.Checked = False
        chk_alterar_status_cliente.Checked = False

        '/relacao contas receber/
        chk_relacao_cliente.Checked = False
        chk_relacao_titulos_cliente.Checked = False
        chk_relacao_limite_credito.Checked = False
        chk_relacao_aniversariante.Checked = False
        chk_relacao_titulos_cr.Checked = False
        chk_relacao_maiores_clientes.Checked = False

        '/ ****baixar titulos cliente****/
        chk_baixa_varios_titulos_cr.Checked = False

        '/cadastro fornecedores/
        chk_cadastro_fornecedor.Checked = False
        chk_cadastro_contas_pagar.Checked = False
        chk_lancar_varios_titulos_cp.Checked = False

        '/pesquisa fornecedores/
        chk_pesquisa_fornecedor.Checked = False
        chk_pesquisa_titulo_fornecedor.Checked = False


        '/relacao contas pagar/
        chk_relacao_fornecedor.Checked = False
        chk_relacao_titulo_fornecedor.Checked = False
        chk_relacao_titulos_cp.Checked = False
        chk_baixa_varios_titulos_cp.Checked = False

        chk_cadastro_banco.Checked = False
        chk_cadastro_conta_corrente.Checked = False
        chk_historico_conta.Checked = False
        chk_conta_contabil.Checked = False

        '/movimentações/
        chk_lancamento_cheque_compensado.Checked = False
        chk_cadastro_cheque_sem_fundos.Checked = False
        chk_relacao_saldo_conta_corrente.Checked = False
        chk_relacao_extrato_conta_corrente.Checked = False
        ' chk_lancamento_cheque_compensado is already cleared at the start of this group, so this
        ' repeat changes nothing.
        chk_lancamento_cheque_compensado.Checked = False
        chk_relacao_cheque_compensar.Checked = False

        chk_relacao_receita_despesa.Checked = False

        '/vendas/
        chk_cadastro_atendimento.Checked = False
        chk_vender.Checked = False
        chk_configura_venda.Checked = False
        chk_excluir_venda.Checked = False
        chk_custo_adicional.Checked = False

        chk_pesquisa_venda_dia.Checked = False

        '/gerencia vendas/
        chk_relacao_entrega_agendada.Checked = False
        chk_relacao_vales_excluidos.Checked = False
        chk_relacao_vendas.Checked = False
        chk_relacao_vendas_clientes.Checked = False
        chk_relacao_comissao.Checked = False

        chk_pos_venda.Checked = False
        chk_relacao_ordem_serviço.Checked = False
        chk_relacao_produtos_vendidos.Checked = False
        chk_nota_fiscal_entrada.Checked = False

        '/funcionarios/
        chk_cadastro_funcionario.Checked = False
        chk_observacao_usuario.Checked = False
        chk_perca_produto.Checked = False
        chk_lista_produto_perdido.Checked = False
        chk_equipe_montagem.Checked = False
        chk_controle_montagem.Checked = False
        chk_recibo_entrega_mercadoria.Checked = False

        chk_empresa.Checked = False

        '/utilitarios/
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
        ' chk_rel_cobrancas_efetuadas is cleared only here in this routine, while rotina_Marcar
        ' assigns it twice. Both routines still leave it in the intended state.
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
        ' This second clear of chk_cobracas_efetuadas leaves the value already set earlier in this
        ' routine.
        chk_cobracas_efetuadas.Checked = False
        chk_rel_comissoes_externas.Checked = False
        chk_liberacao_financeira.Checked = False
        chk_revisao_projeto.Checked = False
        chk_acompanhamento_venda.Checked = False
        chk_cad_permuta.Checked = False
        chk_rel_kardex.Checked = False
    End Sub

    ''' <summary>
    ''' CheckedChanged fires only when the master box actually flips, so each click runs exactly one
    ''' of the two routines. Neither routine assigns chk_marcar_desmascar, so changing the other
    ''' boxes cannot come back into this handler through the master box. The toggle overrides
    ''' hand-picked choices. Tick only chk_vender, then tick the master box, and every listed box
    ''' becomes True; untick the master box, and every listed box becomes False, chk_vender
    ''' included.
    ''' </summary>
    Private Sub chk_marcar_desmascar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_marcar_desmascar.CheckedChanged
        ' Comparing with True reads the Checked property as it is after the change, so the branch
        ' always follows the new state.
        If chk_marcar_desmascar.Checked = True Then
            rotina_Marcar()
        Else
            ' This branch runs whenever the master box ends up unticked, whether by the user or by
            ' code setting its Checked property to False.
            Rotina_Limpar()
        End If
    End Sub

    ''' <summary>
    ''' Passes nothing to Rotina_Salvar. Ticking or clearing boxes through the routines in this file
    ''' only changes the controls on screen, and saving them depends on this click.
    ''' </summary>
    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub
End Class
