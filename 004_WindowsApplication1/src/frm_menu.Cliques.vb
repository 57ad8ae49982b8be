' Opens the application's screens from this main MDI window. Every handler except
' ToolStripButton2's takes a form's Visual Basic default instance, makes it a child window of this
' form and shows it modelessly. The handlers keep no state of their own and never read sender or
' e. The only state they share is the default instances, so any two entries that name the same
' form reach one object. LançarVáriosTítulos and ManutençãoDeContasÀPagar share frm_cad_ct_pagar,
' one handler serves both BackupRestore and LimparTabelas, and four toolbar buttons repeat menu
' entries. ToolStripButton2 opens nothing and closes this window instead.
Partial Public Class frm_menu
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Every handler here follows the same two steps: make one form a child window of this menu,
    ''' then show it. The Handles clause, not the method name, connects each method to its menu
    ''' item, so a method whose item is removed in the designer stops compiling.
    ''' </summary>
    Private Sub CentroDeCustoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CentroDeCustoToolStripMenuItem.Click

        ' The form is referenced by name with no New, which uses the VB default instance, so
        ' repeated clicks reach one object instead of opening copies. Setting MdiParent to this
        ' form requires frm_menu to be an MDI container, or the framework throws ArgumentException
        ' here.
        frm_cad_ccusto.MdiParent = Me
        ' MdiParent is set before Show so the window first appears inside the menu's client area,
        ' not as a separate top-level window. Show is modeless, so this returns at once and the
        ' menu stays usable while the child is open. A child that is already visible is not opened
        ' a second time. After the user closes the child it is disposed, and the next click gets a
        ' fresh default instance, so nothing typed before closing carries over.
        frm_cad_ccusto.Show()

    End Sub


    ''' <summary>
    ''' frm_cad_fp and frm_cad_cp, in the next handler, differ by one letter. A copied handler that
    ''' points at the wrong one still compiles and silently opens the other screen.
    ''' </summary>
    Private Sub FormaDePagamentoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormaDePagamentoToolStripMenuItem.Click

        ' Touching frm_cad_fp here creates its default instance if none exists or the last one was
        ' disposed. An exception from that form's constructor therefore surfaces on this line, and
        ' with no Try around it, it escapes the click event.
        frm_cad_fp.MdiParent = Me
        frm_cad_fp.Show()
    End Sub


    Private Sub CondiçãoDePagamentoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CondiçãoDePagamentoToolStripMenuItem.Click

        ' frm_cad_cp has its own default instance, separate from frm_cad_fp's, so both registers
        ' can sit side by side as children. Neither handler reads or changes the other form.
        frm_cad_cp.MdiParent = Me
        frm_cad_cp.Show()
    End Sub

    Private Sub ObservaçõesNFeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ObservaçõesNFeToolStripMenuItem.Click

        ' frm_cad_observacao is also the prefix of frm_cad_observacao_usuario, which
        ' ObservaçãoUsuárioToolStripMenuItem opens, so a plain text search for this name matches
        ' both handlers.
        frm_cad_observacao.MdiParent = Me
        frm_cad_observacao.Show()
    End Sub

    Private Sub CFOPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CFOPToolStripMenuItem.Click

        ' No handler in this class reads sender or e. Listing another item in this Handles clause
        ' would open this same form with no other change.
        frm_cad_cfop.MdiParent = Me
        frm_cad_cfop.Show()
    End Sub

    Private Sub TransportadoraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransportadoraToolStripMenuItem.Click

        ' A second click while this window is still open reaches the same object, and whatever the
        ' user has typed so far is kept.
        frm_cad_transportadora.MdiParent = Me
        frm_cad_transportadora.Show()
    End Sub

    Private Sub CarrosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CarrosToolStripMenuItem.Click

        ' The form is frm_cad_carro, singular, while the menu field says Carros, so search by the
        ' form name to find where it is opened.
        frm_cad_carro.MdiParent = Me
        frm_cad_carro.Show()
    End Sub



    Private Sub ArquitetoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArquitetoToolStripMenuItem.Click

        ' No data is passed into the form. Its starting state comes entirely from the form itself,
        ' because the handler only assigns MdiParent and calls Show.
        frm_cad_arquiteto.MdiParent = Me
        frm_cad_arquiteto.Show()

    End Sub

    Private Sub UnidadeDeMedidaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnidadeDeMedidaToolStripMenuItem.Click

        ' The form is referred to only as frm_cad_um and the menu field is
        ' UnidadeDeMedidaToolStripMenuItem, so a search for either name will not find the other.
        frm_cad_um.MdiParent = Me
        frm_cad_um.Show()

    End Sub

    Private Sub FamíliaDeProdutosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FamíliaDeProdutosToolStripMenuItem.Click

        ' The menu field keeps the accent in Família, but the form name frm_cad_familia does not.
        ' Visual Basic identifiers accept accented letters, so each spelling must be kept exactly
        ' as written.
        frm_cad_familia.MdiParent = Me
        frm_cad_familia.Show()
    End Sub


    Private Sub ProdutosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProdutosToolStripMenuItem.Click

        ' frm_cad_produto is a register. The product lists below open separate frm_rel_ classes,
        ' each with its own default instance.
        frm_cad_produto.MdiParent = Me
        frm_cad_produto.Show()
    End Sub

    Private Sub ListaDePreçosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaDePreçosToolStripMenuItem.Click

        ' Of the two price lists, this one opens frm_rel_lista_preco and the 000zero item opens
        ' frm_rel_preco_zerado. The stems differ, so one search will not find both.
        frm_rel_lista_preco.MdiParent = Me
        frm_rel_lista_preco.Show()

    End Sub

    Private Sub ListaDeEstoqueToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaDeEstoqueToolStripMenuItem.Click

        ' frm_rel_estoque is also the prefix of frm_rel_estoque_minimo_maximo, so a search for it
        ' finds both stock-list handlers.
        frm_rel_estoque.MdiParent = Me
        frm_rel_estoque.Show()
    End Sub

    ''' <summary>
    ''' The method name includes the digits from the menu text. The Handles clause has to match the
    ''' designer's field name exactly.
    ''' </summary>
    Private Sub ListaDePreçosComValor000zeroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaDePreçosComValor000zeroToolStripMenuItem.Click

        frm_rel_preco_zerado.MdiParent = Me
        frm_rel_preco_zerado.Show()

    End Sub

    Private Sub ListaEstoqueMinimomáximoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaEstoqueMinimomáximoToolStripMenuItem.Click

        ' Visual Basic matches identifiers without regard to case, so the lower-case m in this
        ' field name does not matter. The accented á does, and it has to be reproduced exactly.
        frm_rel_estoque_minimo_maximo.MdiParent = Me
        frm_rel_estoque_minimo_maximo.Show()

    End Sub

    Private Sub RMAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RMAToolStripMenuItem.Click

        ' Because identifier matching ignores case, a second menu field that differs from
        ' RMAToolStripMenuItem only in letter case cannot be declared.
        frm_cad_rma.MdiParent = Me
        frm_cad_rma.Show()

    End Sub

    Private Sub CadastroDeOrdemDeCompraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CadastroDeOrdemDeCompraToolStripMenuItem.Click

        ' The three purchase-order entries open three distinct classes: frm_cad_ordem_compra here,
        ' and frm_rel_reimprimir_ordem_compra and frm_rel_ordem_compra below. The register and
        ' both reports can therefore be open together.
        frm_cad_ordem_compra.MdiParent = Me
        frm_cad_ordem_compra.Show()

    End Sub

    Private Sub ReimprimirOrdemDeCompraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReimprimirOrdemDeCompraToolStripMenuItem.Click

        ' Reprinting uses a frm_rel_ form rather than the register above, so it shares neither the
        ' register's default instance nor its unsaved input.
        frm_rel_reimprimir_ordem_compra.MdiParent = Me
        frm_rel_reimprimir_ordem_compra.Show()

    End Sub

    Private Sub ListaDeOrdemDeCompraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaDeOrdemDeCompraToolStripMenuItem.Click

        frm_rel_ordem_compra.MdiParent = Me
        frm_rel_ordem_compra.Show()

    End Sub

    Private Sub ListaDeProdutosCompradosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaDeProdutosCompradosToolStripMenuItem.Click

        ' frm_rel_produtos_comprados uses the same produtos_ stem as frm_rel_produtos_vendidos in
        ' the sales section, so a search for produtos_ finds both.
        frm_rel_produtos_comprados.MdiParent = Me
        frm_rel_produtos_comprados.Show()

    End Sub

    Private Sub ListaDeEtiquetaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaDeEtiquetaToolStripMenuItem.Click

        ' The menu field says Etiqueta while the form is frm_rel_etiqueta_produto. Use the form
        ' name when tracing this screen.
        frm_rel_etiqueta_produto.MdiParent = Me
        frm_rel_etiqueta_produto.Show()

    End Sub

    Private Sub LançamentoAvulsoDeEstoqueToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LançamentoAvulsoDeEstoqueToolStripMenuItem.Click

        ' The form name abbreviates Lançamento as lcto. Other entries below, such as
        ' frm_cad_movimento_cc, also shorten what the menu text spells out.
        frm_cad_lcto_avulso_estoque.MdiParent = Me
        frm_cad_lcto_avulso_estoque.Show()

    End Sub

    Private Sub CadastroManutençãoDeClienteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CadastroManutençãoDeClienteToolStripMenuItem.Click

        ' Many forms opened in this class end in _cliente. Only this one is opened from
        ' CadastroManutençãoDeClienteToolStripMenuItem.
        frm_cad_cliente.MdiParent = Me
        frm_cad_cliente.Show()
    End Sub

    Private Sub ManutençãoDeContasÀReceberToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManutençãoDeContasÀReceberToolStripMenuItem.Click

        ' Several receivables screens can be open at the same time as separate children of this
        ' menu. Each one is a separate default instance.
        frm_cad_ct_rec.MdiParent = Me
        ' frm_cad_ct_rec pairs with frm_cad_ct_pagar in the payables section. The suffixes are rec
        ' and pagar, not cr and cp as on the settlement forms.
        frm_cad_ct_rec.Show()
    End Sub

    Private Sub BaixaDeVáriosTítulosContasAReceberToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BaixaDeVáriosTítulosContasAReceberToolStripMenuItem.Click

        ' This name ends in _cr, and frm_cad_baixa_varios_titulos_cp opens from the payables menu.
        ' Only the suffix tells the two settlement screens apart.
        frm_cad_baixa_varios_titulos_cr.MdiParent = Me
        frm_cad_baixa_varios_titulos_cr.Show()
    End Sub

    Private Sub CadastroCréditoClienteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CadastroCréditoClienteToolStripMenuItem.Click

        frm_cad_credito_cliente.MdiParent = Me
        ' frm_cad_credito_cliente and the report frm_rel_limite_credito below share only the word
        ' credito, so search on that word to find both.
        frm_cad_credito_cliente.Show()
    End Sub

    Private Sub AlterarStatusDoClienteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlterarStatusDoClienteToolStripMenuItem.Click

        frm_cad_status_cliente.MdiParent = Me
        frm_cad_status_cliente.Show()
    End Sub

    Private Sub CobrançasEfetuadasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CobrançasEfetuadasToolStripMenuItem.Click

        frm_cad_cobranca_cliente.MdiParent = Me
        ' The register and the report for collections have different stems:
        ' frm_cad_cobranca_cliente here and frm_rel_cobrancas_efetuadas below. This is so even
        ' though both menu fields contain CobrançasEfetuadas.
        frm_cad_cobranca_cliente.Show()
    End Sub

    Private Sub PesquisaClienteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PesquisaClienteToolStripMenuItem.Click

        frm_pesq_cliente.MdiParent = Me
        ' frm_pesq_cliente is a different class from frm_pesq_resumo_cliente, which only
        ' ToolStripButton7 opens.
        frm_pesq_cliente.Show()
    End Sub

    Private Sub PesquisaTitulosDoClienteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PesquisaTitulosDoClienteToolStripMenuItem.Click

        frm_pesq_conta_cliente.MdiParent = Me
        ' The form name uses conta where the menu field says Titulos. The supplier search below
        ' follows the same pattern with frm_pesq_conta_fornecedor.
        frm_pesq_conta_cliente.Show()
    End Sub

    Private Sub ValoresÀReceberToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValoresÀReceberToolStripMenuItem.Click

        frm_pesq_valor_receber.MdiParent = Me
        ' frm_pesq_valor_receber is singular. The menu field ValoresÀReceber is plural and carries
        ' the accented À, which the Handles clause must match.
        frm_pesq_valor_receber.Show()
    End Sub

    Private Sub RelaçãoDeClientesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeClientesToolStripMenuItem.Click

        frm_rel_cliente.MdiParent = Me
        ' frm_rel_cliente is singular while the menu field says Clientes.
        frm_rel_cliente.Show()
    End Sub

    Private Sub RelaçãoDeTítulosPorClienteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeTítulosPorClienteToolStripMenuItem.Click

        frm_rel_titulos_cliente.MdiParent = Me
        ' frm_rel_titulos_cliente uses the plural titulos stem, the same as the supplier report
        ' frm_rel_titulos_fornecedor.
        frm_rel_titulos_cliente.Show()
    End Sub

    Private Sub RelaçãoDeTítulosVencerEVencidosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeTítulosVencerEVencidosToolStripMenuItem.Click

        ' The receivables due/overdue report is named frm_rel_titulo_..., singular. The payables
        ' one opened below is frm_rel_titulos_..., plural, so a search using one stem will not
        ' find the other.
        frm_rel_titulo_vencer_vencido_cr.MdiParent = Me
        frm_rel_titulo_vencer_vencido_cr.Show()
    End Sub

    Private Sub RelaçãoDeLimiteDeCréditoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeLimiteDeCréditoToolStripMenuItem.Click

        frm_rel_limite_credito.MdiParent = Me
        frm_rel_limite_credito.Show()
    End Sub

    Private Sub RelaçãoDeAniversariantesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeAniversariantesToolStripMenuItem.Click

        frm_rel_aniversariantes.MdiParent = Me
        frm_rel_aniversariantes.Show()
    End Sub

    Private Sub RelaçãoDeCobrançasEfetuadasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeCobrançasEfetuadasToolStripMenuItem.Click

        frm_rel_cobrancas_efetuadas.MdiParent = Me
        frm_rel_cobrancas_efetuadas.Show()
    End Sub

    Private Sub CadastroManutençãoDeFornecedorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CadastroManutençãoDeFornecedorToolStripMenuItem.Click

        frm_cad_forn.MdiParent = Me
        ' The supplier register is frm_cad_forn, while the supplier search and report forms spell
        ' out fornecedor, so a search for fornecedor misses this handler.
        frm_cad_forn.Show()
    End Sub

    Private Sub ManutençãoDeContasÀPagarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManutençãoDeContasÀPagarToolStripMenuItem.Click

        frm_cad_ct_pagar.MdiParent = Me
        ' This is the same default instance that LançarVáriosTítulosToolStripMenuItem opens.
        ' Whichever of the two entries the user picks second reaches the window already open, with
        ' its current contents.
        frm_cad_ct_pagar.Show()
    End Sub

    Private Sub LançarVáriosTítulosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LançarVáriosTítulosToolStripMenuItem.Click

        frm_cad_ct_pagar.MdiParent = Me
        ' The handler passes nothing that would tell frm_cad_ct_pagar which entry was used, so the
        ' form cannot behave differently for this item.
        frm_cad_ct_pagar.Show()
    End Sub

    Private Sub BaixaDeVáriosTítulosContasAPagarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BaixaDeVáriosTítulosContasAPagarToolStripMenuItem.Click

        frm_cad_baixa_varios_titulos_cp.MdiParent = Me
        ' This is the payables twin of frm_cad_baixa_varios_titulos_cr. The two are separate
        ' classes with separate default instances, so both can be open at once.
        frm_cad_baixa_varios_titulos_cp.Show()
    End Sub

    Private Sub PesquisaFornecedorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PesquisaFornecedorToolStripMenuItem.Click

        frm_pesq_fornecedor.MdiParent = Me
        frm_pesq_fornecedor.Show()
    End Sub

    Private Sub PesquisaTitulosDoFornecedorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PesquisaTitulosDoFornecedorToolStripMenuItem.Click

        frm_pesq_conta_fornecedor.MdiParent = Me
        frm_pesq_conta_fornecedor.Show()
    End Sub

    Private Sub RelaçãoDeFornecedorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeFornecedorToolStripMenuItem.Click

        frm_rel_fornecedor.MdiParent = Me
        frm_rel_fornecedor.Show()
    End Sub

    Private Sub RelaçãoDeTítulosPorFornecedorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeTítulosPorFornecedorToolStripMenuItem.Click

        frm_rel_titulos_fornecedor.MdiParent = Me
        frm_rel_titulos_fornecedor.Show()
    End Sub

    ''' <summary>
    ''' The handler and item name are spelled "Vencidor" and must stay that way to match the
    ''' designer field. The form it opens is frm_rel_titulos_vencer_vencido_cp.
    ''' </summary>
    Private Sub RelaçãoDeTitulosVencerEVencidorCPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeTitulosVencerEVencidorCPToolStripMenuItem.Click

        ' Uses the plural frm_rel_titulos_ stem, unlike the receivables report opened from
        ' RelaçãoDeTítulosVencerEVencidosToolStripMenuItem.
        frm_rel_titulos_vencer_vencido_cp.MdiParent = Me
        frm_rel_titulos_vencer_vencido_cp.Show()
    End Sub

    Private Sub BancoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BancoToolStripMenuItem.Click

        ' frm_cad_banco and frm_cad_conta_corrente are separate screens. Choosing one never opens
        ' the other, so each has to be opened from its own entry.
        frm_cad_banco.MdiParent = Me
        frm_cad_banco.Show()
    End Sub

    Private Sub ContaCorrenteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContaCorrenteToolStripMenuItem.Click

        frm_cad_conta_corrente.MdiParent = Me
        ' The account register uses the stem conta_corrente, while the entry form below is
        ' frm_cad_movimento_cc. A search for conta_corrente does not reach that handler.
        frm_cad_conta_corrente.Show()
    End Sub

    Private Sub HistóricoDeContaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistóricoDeContaToolStripMenuItem.Click

        frm_cad_historico_conta.MdiParent = Me
        ' frm_cad_historico_conta and frm_cad_conta_contabil both contain conta, as do the
        ' current-account forms, so a search on conta returns many unrelated handlers.
        frm_cad_historico_conta.Show()
    End Sub

    Private Sub ContaContábilToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContaContábilToolStripMenuItem.Click

        frm_cad_conta_contabil.MdiParent = Me
        frm_cad_conta_contabil.Show()
    End Sub

    Private Sub LançamentoEmContaCorrenteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LançamentoEmContaCorrenteToolStripMenuItem.Click

        frm_cad_movimento_cc.MdiParent = Me
        ' The statement report further down is frm_rel_movimento_conta_corrente, which uses the
        ' long stem where this register uses cc.
        frm_cad_movimento_cc.Show()
    End Sub

    Private Sub LançamentoDeChequesCompensadosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LançamentoDeChequesCompensadosToolStripMenuItem.Click

        ' The form is referenced exactly as frm_cad_cheque_compesado. Any rename must change this
        ' reference too.
        frm_cad_cheque_compesado.MdiParent = Me
        frm_cad_cheque_compesado.Show()
    End Sub

    Private Sub CadastroDeChequeSemFundoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CadastroDeChequeSemFundoToolStripMenuItem.Click

        frm_cad_cheque_devolvido.MdiParent = Me
        ' The menu field says ChequeSemFundo but the form is frm_cad_cheque_devolvido. Tracing
        ' this screen from the menu text alone will not find it.
        frm_cad_cheque_devolvido.Show()
    End Sub

    Private Sub RelaçãoDosSaldosContaCorrenteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDosSaldosContaCorrenteToolStripMenuItem.Click

        frm_rel_saldo_conta_corrente.MdiParent = Me
        ' This field uses Dos where its neighbours use De. The Handles clause must match that
        ' field name letter for letter, except for case.
        frm_rel_saldo_conta_corrente.Show()
    End Sub

    Private Sub RelaçãoDeExtratoDeContaCorrenteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeExtratoDeContaCorrenteToolStripMenuItem.Click

        frm_rel_movimento_conta_corrente.MdiParent = Me
        ' Extrato in the menu field corresponds to movimento in the form name.
        frm_rel_movimento_conta_corrente.Show()
    End Sub

    Private Sub RelaçãoDeChequeACompensarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeChequeACompensarToolStripMenuItem.Click

        frm_rel_cheque_compensar.MdiParent = Me
        ' frm_rel_cheque_compensar keeps the n that frm_cad_cheque_compesado lacks, so one search
        ' stem does not find both cheque forms.
        frm_rel_cheque_compensar.Show()
    End Sub

    Private Sub RelaçãoDeReceitasEDespesasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeReceitasEDespesasToolStripMenuItem.Click

        frm_rel_receitas_despesas.MdiParent = Me
        ' frm_rel_receitas_despesas and frm_rel_fluxo_caixa below are separate report classes, so
        ' both can be open at once as independent children.
        frm_rel_receitas_despesas.Show()
    End Sub

    Private Sub RelaçãoDeFluxoDeCaixaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeFluxoDeCaixaToolStripMenuItem.Click

        frm_rel_fluxo_caixa.MdiParent = Me
        frm_rel_fluxo_caixa.Show()
    End Sub

    Private Sub AtendimentoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AtendimentoToolStripMenuItem.Click

        frm_cad_atendimento.MdiParent = Me
        ' ToolStripButton4 also opens frm_cad_atendimento. Both paths reach the same default
        ' instance, so using one after the other still leaves a single window.
        frm_cad_atendimento.Show()
    End Sub

    ''' <summary>
    ''' Sales, configuration, after-sales and deletion screens all open as independent children.
    ''' Opening one does not close or refresh another.
    ''' </summary>
    Private Sub VenderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VenderToolStripMenuItem.Click

        ' ToolStripButton3 opens this same frm_cad_vendas instance from the toolbar.
        frm_cad_vendas.MdiParent = Me
        frm_cad_vendas.Show()
    End Sub

    Private Sub ConfigurarVendaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigurarVendaToolStripMenuItem.Click

        ' ConfigurarVenda opens frm_cad_astec, whose name shares nothing with the menu text.
        ' ToolStripButton5 opens the same instance.
        frm_cad_astec.MdiParent = Me
        frm_cad_astec.Show()
    End Sub

    Private Sub PósVendaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PósVendaToolStripMenuItem.Click

        ' frm_cad_pos_venda here and frm_rel_pos_venda below share the pos_venda stem, so one
        ' search finds both.
        frm_cad_pos_venda.MdiParent = Me
        frm_cad_pos_venda.Show()
    End Sub

    Private Sub ExcluirVendaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcluirVendaToolStripMenuItem.Click

        frm_cad_excluir_venda.MdiParent = Me
        frm_cad_excluir_venda.Show()
    End Sub

    Private Sub CustoAdicionalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustoAdicionalToolStripMenuItem.Click

        frm_cad_custo_adicional_venda.MdiParent = Me
        ' The register is frm_cad_custo_adicional_venda, but its report below is
        ' frm_rel_custo_adicional, without _venda.
        frm_cad_custo_adicional_venda.Show()

    End Sub

    Private Sub ListaDeCasamentoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaDeCasamentoToolStripMenuItem.Click

        frm_cad_lista_casamento.MdiParent = Me
        frm_cad_lista_casamento.Show()
    End Sub

    Private Sub PesquisaVendaDoDiaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PesquisaVendaDoDiaToolStripMenuItem.Click

        frm_pesq_venda_dia.MdiParent = Me
        frm_pesq_venda_dia.Show()

    End Sub

    Private Sub RelaçãoDeEntregasAgendadasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeEntregasAgendadasToolStripMenuItem.Click

        frm_rel_entregas_agendadas.MdiParent = Me
        frm_rel_entregas_agendadas.Show()


    End Sub

    Private Sub RelaçãoDeValesExcluídosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeValesExcluídosToolStripMenuItem.Click

        frm_rel_vales_excluidos.MdiParent = Me
        ' frm_rel_vales_excluidos uses the plural vales. A search for vale_ finds
        ' frm_cad_vale_funcionario and frm_pesq_vale_funcionario but not this form.
        frm_rel_vales_excluidos.Show()


    End Sub

    Private Sub RelaçãoDeVendasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeVendasToolStripMenuItem.Click

        frm_rel_vendas.MdiParent = Me
        ' frm_rel_vendas is also the prefix of frm_rel_vendas_por_cliente, so a search on it
        ' matches both handlers.
        frm_rel_vendas.Show()

    End Sub

    Private Sub RelaçãoDeOrçamentosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeOrçamentosToolStripMenuItem.Click

        frm_rel_orcamento_feito.MdiParent = Me
        ' RelaçãoDeOrçamentos opens frm_rel_orcamento_feito, which is singular and has an added
        ' feito.
        frm_rel_orcamento_feito.Show()

    End Sub

    Private Sub RelaçãoDeVendasDeUmClienteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeVendasDeUmClienteToolStripMenuItem.Click

        frm_rel_vendas_por_cliente.MdiParent = Me
        frm_rel_vendas_por_cliente.Show()


    End Sub

    Private Sub RelaçãoDeMaioresClientesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeMaioresClientesToolStripMenuItem.Click

        frm_rel_maiores_clientes_mostra.MdiParent = Me
        ' The form name ends in _mostra, which the menu field does not contain. Use the full name
        ' when tracing this report.
        frm_rel_maiores_clientes_mostra.Show()


    End Sub

    Private Sub RelaçãoDeComissãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeComissãoToolStripMenuItem.Click

        frm_rel_comissao.MdiParent = Me
        ' frm_rel_comissao is singular, and the external report further down is
        ' frm_rel_comissoes_externas, plural. Neither name contains the other.
        frm_rel_comissao.Show()


    End Sub

    Private Sub RelaçãoDeOrdemDeServiçoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeOrdemDeServiçoToolStripMenuItem.Click

        frm_rel_ordem_servico.MdiParent = Me
        frm_rel_ordem_servico.Show()

    End Sub

    Private Sub RelaçãoDeProdutosVendidosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeProdutosVendidosToolStripMenuItem.Click

        frm_rel_produtos_vendidos.MdiParent = Me
        frm_rel_produtos_vendidos.Show()

    End Sub

    Private Sub RelaçãoDeAtendimentosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeAtendimentosToolStripMenuItem.Click

        frm_rel_atendimento.MdiParent = Me
        ' frm_rel_atendimento is a prefix of frm_rel_atendimento_medicao below, so a search for it
        ' finds both reports.
        frm_rel_atendimento.Show()

    End Sub

    Private Sub RelaçãoDeCustoAdicionalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeCustoAdicionalToolStripMenuItem.Click

        frm_rel_custo_adicional.MdiParent = Me
        frm_rel_custo_adicional.Show()

    End Sub

    Private Sub RelaçãoDeMediçãoApresentaçãoAgendadaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeMediçãoApresentaçãoAgendadaToolStripMenuItem.Click

        frm_rel_atendimento_medicao.MdiParent = Me
        ' Neither apresentacao nor agendada appears in the form name frm_rel_atendimento_medicao.
        frm_rel_atendimento_medicao.Show()

    End Sub

    Private Sub RelaçãoDePósVendaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDePósVendaToolStripMenuItem.Click

        frm_rel_pos_venda.MdiParent = Me
        frm_rel_pos_venda.Show()

    End Sub

    ''' <summary>
    ''' The menu item field is PesquisToolStripMenuItem, and it opens the comparative sales search.
    ''' A search by menu-item name for that screen must use this spelling.
    ''' </summary>
    Private Sub PesquisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PesquisToolStripMenuItem.Click

        frm_pesq_comparativo_venda.MdiParent = Me
        frm_pesq_comparativo_venda.Show()

    End Sub

    Private Sub RelaçãoDeInvestEmPropagandaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeInvestEmPropagandaToolStripMenuItem.Click

        frm_rel_propaganda.MdiParent = Me
        ' InvestEmPropaganda in the field name corresponds to the shorter frm_rel_propaganda.
        frm_rel_propaganda.Show()

    End Sub

    Private Sub NotaFiscalDeEntradaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotaFiscalDeEntradaToolStripMenuItem.Click

        frm_cad_nf_entrada.MdiParent = Me
        ' The entry register is frm_cad_nf_entrada, with nf, while the entry report below is
        ' frm_rel_nfe_entrada, with nfe. A search for nfe_entrada misses this handler.
        frm_cad_nf_entrada.Show()

    End Sub

    Private Sub RelaçãoDeNFeEntradaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeNFeEntradaToolStripMenuItem.Click

        frm_rel_nfe_entrada.MdiParent = Me
        frm_rel_nfe_entrada.Show()

    End Sub

    Private Sub NotaFiscalDeSaídaEletrônicaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotaFiscalDeSaídaEletrônicaToolStripMenuItem.Click

        frm_cad_nfe.MdiParent = Me
        ' frm_cad_nfe carries nothing of the menu's saída wording, so search by the form name.
        frm_cad_nfe.Show()

    End Sub

    ''' <summary>
    ''' The staff menu entry opens frm_cad_usuario. No form with a staff-related name is opened from
    ''' here.
    ''' </summary>
    Private Sub FuncionáriosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncionáriosToolStripMenuItem.Click

        frm_cad_usuario.MdiParent = Me
        frm_cad_usuario.Show()

    End Sub

    Private Sub CadastroDePermissãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CadastroDePermissãoToolStripMenuItem.Click


        ' The permission register opens the same way as every other child. This handler does
        ' nothing before showing it.
        frm_cad_permissao.MdiParent = Me
        frm_cad_permissao.Show()

    End Sub

    Private Sub ObservaçãoUsuárioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ObservaçãoUsuárioToolStripMenuItem.Click

        frm_cad_observacao_usuario.MdiParent = Me
        ' frm_cad_observacao_usuario extends the name frm_cad_observacao, which ObservaçõesNFe
        ' opens above, but the two are separate classes with separate instances.
        frm_cad_observacao_usuario.Show()

    End Sub

    Private Sub CadastroDeValeDeFuncionárioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CadastroDeValeDeFuncionárioToolStripMenuItem.Click

        frm_cad_vale_funcionario.MdiParent = Me
        frm_cad_vale_funcionario.Show()

    End Sub

    Private Sub PesquisaRelatórioValeFuncionárioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PesquisaRelatórioValeFuncionárioToolStripMenuItem.Click

        frm_pesq_vale_funcionario.MdiParent = Me
        ' PesquisaRelatório in the field name leads to a frm_pesq_ form, not a frm_rel_ one.
        frm_pesq_vale_funcionario.Show()

    End Sub

    Private Sub PesquisaProduçãoFuncionárioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PesquisaProduçãoFuncionárioToolStripMenuItem.Click

        frm_pesq_producao_funcionario.MdiParent = Me
        frm_pesq_producao_funcionario.Show()

    End Sub

    Private Sub DataDePedidoÀFábricaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataDePedidoÀFábricaToolStripMenuItem.Click

        frm_cad_data_pedido_fabrica.MdiParent = Me
        ' The register is frm_cad_data_pedido_fabrica, with data_, while the report further down
        ' is frm_rel_pedido_fabrica, without it.
        frm_cad_data_pedido_fabrica.Show()

    End Sub

    Private Sub EquipeDeMontagemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EquipeDeMontagemToolStripMenuItem.Click

        frm_cad_equipe.MdiParent = Me
        ' frm_cad_equipe does not contain montagem, unlike frm_cad_controle_montagem and
        ' frm_rel_ordem_montagem further down.
        frm_cad_equipe.Show()

    End Sub

    ''' <summary>
    ''' The item and form names use "Perca" as they stand. Renaming either one means renaming the
    ''' other reference here as well.
    ''' </summary>
    Private Sub PercaDeProdutoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PercaDeProdutoToolStripMenuItem.Click

        frm_cad_perca_produto.MdiParent = Me
        frm_cad_perca_produto.Show()

    End Sub
    Private Sub EmpresaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmpresaToolStripMenuItem1.Click
        ' The field name carries a trailing 1. Only the item whose field is
        ' EmpresaToolStripMenuItem1 raises this handler.
        frm_cad_empresa.MdiParent = Me
        frm_cad_empresa.Show()
    End Sub

    Private Sub FinanceiraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FinanceiraToolStripMenuItem.Click
        ' frm_cad_financeira and frm_cad_liberacao_financeira below are separate classes, and
        ' opening one does not open the other.
        frm_cad_financeira.MdiParent = Me
        frm_cad_financeira.Show()
    End Sub

    Private Sub CadastroDeCondominioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CadastroDeCondominioToolStripMenuItem.Click
        ' ToolStripButton6 also opens frm_cad_condominio, so the menu and the toolbar reach one
        ' window.
        frm_cad_condominio.MdiParent = Me
        frm_cad_condominio.Show()
    End Sub

    Private Sub FichaKardexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FichaKardexToolStripMenuItem.Click
        frm_rel_kardex.MdiParent = Me
        frm_rel_kardex.Show()
    End Sub

    Private Sub CadastroLiberacaoFinanceira_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CadastroLiberacaoFinanceira.Click
        ' The field CadastroLiberacaoFinanceira lacks the ToolStripMenuItem suffix, so the Handles
        ' clause has to use the name as it stands.
        frm_cad_liberacao_financeira.MdiParent = Me
        frm_cad_liberacao_financeira.Show()
    End Sub

    Private Sub CadastroPermuta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CadastroPermuta.Click
        ' This field also has no suffix, so a search for ToolStripMenuItem will not list this
        ' entry.
        frm_cad_permuta.MdiParent = Me
        frm_cad_permuta.Show()
    End Sub

    Private Sub RelaçãoDeComissãoExternaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeComissãoExternaToolStripMenuItem.Click
        frm_rel_comissoes_externas.MdiParent = Me
        frm_rel_comissoes_externas.Show()
    End Sub

    Private Sub RelaçãoDeApuraçãoDeResultadosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeApuraçãoDeResultadosToolStripMenuItem.Click
        frm_rel_apura_resultado.MdiParent = Me
        ' Apuração in the menu field becomes apura in the form name, and the plural Resultados
        ' becomes the singular resultado.
        frm_rel_apura_resultado.Show()
    End Sub

    Private Sub LançamentoDeFaltasDosFuncionárioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LançamentoDeFaltasDosFuncionárioToolStripMenuItem.Click
        frm_cad_falta_funcionario.MdiParent = Me
        ' The field mixes the plural Dos with the singular Funcionário. The Handles clause must
        ' repeat it as written.
        frm_cad_falta_funcionario.Show()
    End Sub

    Private Sub LançamentoDeHorasExtrasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LançamentoDeHorasExtrasToolStripMenuItem.Click
        frm_cad_horas_extras.MdiParent = Me
        frm_cad_horas_extras.Show()
    End Sub

    Private Sub MontagemDePagametoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MontagemDePagametoToolStripMenuItem.Click
        frm_cad_montar_pagamento.MdiParent = Me
        ' The field keeps Pagameto as spelled, while the form frm_cad_montar_pagamento spells
        ' pagamento in full, so one search does not find both.
        frm_cad_montar_pagamento.Show()
    End Sub

    Private Sub acompanhamentodevenda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles acompanhamentodevenda.Click
        frm_pesq_acompanhamento_venda.MdiParent = Me
        ' acompanhamentodevenda is all lower case and has no suffix. Visual Basic ignores case, so
        ' AcompanhamentoDeVenda written anywhere else names this same field.
        frm_pesq_acompanhamento_venda.Show()
    End Sub

    Private Sub ListaDeProdutosPerdidosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaDeProdutosPerdidosToolStripMenuItem.Click
        frm_rel_perca_produto.MdiParent = Me
        ' This is a frm_rel_ class with the same perca_produto stem as frm_cad_perca_produto, and
        ' it has its own default instance. The menu field says Perdidos, not Perca.
        frm_rel_perca_produto.Show()
    End Sub

    Private Sub ReciboDeEntregaDeMercadoriaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReciboDeEntregaDeMercadoriaToolStripMenuItem.Click
        frm_rel_recibo_entrega.MdiParent = Me
        frm_rel_recibo_entrega.Show()
    End Sub

    Private Sub ControleDeMontagemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControleDeMontagemToolStripMenuItem.Click
        frm_cad_controle_montagem.MdiParent = Me
        frm_cad_controle_montagem.Show()
    End Sub

    Private Sub RelaçãoDePedidoÀFábricaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDePedidoÀFábricaToolStripMenuItem.Click
        frm_rel_pedido_fabrica.MdiParent = Me
        frm_rel_pedido_fabrica.Show()
    End Sub

    Private Sub RelaçãoDeOrdemDeMontagemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaçãoDeOrdemDeMontagemToolStripMenuItem.Click
        frm_rel_ordem_montagem.MdiParent = Me
        frm_rel_ordem_montagem.Show()
    End Sub

    Private Sub BackupRestoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupRestoreToolStripMenuItem.Click, LimparTabelasToolStripMenuItem.Click
        ' BackupRestore and LimparTabelas are both listed in this one Handles clause. Because
        ' sender is never read, frm_cad_backup cannot tell which item was clicked, and both open
        ' the same window in the same way.
        frm_cad_backup.MdiParent = Me
        frm_cad_backup.Show()
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        ' This button and AtendimentoToolStripMenuItem reach the same frm_cad_atendimento default
        ' instance.
        frm_cad_atendimento.MdiParent = Me
        frm_cad_atendimento.Show()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        frm_cad_vendas.MdiParent = Me
        frm_cad_vendas.Show()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        frm_cad_astec.MdiParent = Me
        frm_cad_astec.Show()
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        frm_cad_condominio.MdiParent = Me
        frm_cad_condominio.Show()
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ' frm_pesq_resumo_cliente is opened only from this toolbar button. No menu handler in this
        ' class leads to it.
        frm_pesq_resumo_cliente.MdiParent = Me
        frm_pesq_resumo_cliente.Show()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' This closes the menu itself. Closing an MDI parent raises FormClosing on each open child
        ' first. A child that cancels sets Cancel to true in the arguments passed to the menu's
        ' own FormClosing.
        Me.Close()
    End Sub
End Class
