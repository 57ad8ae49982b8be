' Tests the report screens by filling each filter form, clicking its generate button and reading
' back what the report viewer holds: the report file name and the selection formula built from the
' filters. Each test seeds its own rows through Conexao beforehand and deletes them afterwards.
' Most tests pass through Visor, which shows the viewer form, finds its CrystalReportViewer and
' closes the form. So generating has to come before Visor is called. Some tests instead check
' staging tables (rel_comissao, rel_fluxo_caixa), grid cells, captured message texts or an
' exported PDF. Results arrive through shared globals such as TB, vPesquisa0 and the Forms default
' instances.
Imports CrystalDecisions.Windows.Forms

''' <summary>Report screens: filter form to viewer, report buttons, staging tables and PDF export, against MariaDB.</summary>
Public Class Relatorios
    Inherits Tela

    Public Sub New()
        ' xUnit builds a new class instance for each test, so every test starts with company 001
        ' in this global.
        vID_EMPRESA = "001"
    End Sub

    ''' <summary>What the form's report viewer shows (report and selection formula); the form is then closed.</summary>
    Private Function Visor(f As Windows.Forms.Form) As String
        f.Show()
        ' Depth-first search over the control tree, starting from the form itself.
        Dim pilha As New Stack(Of Windows.Forms.Control)({f})
        ' The loop stops as soon as the top of the stack is a viewer. Each pass pops one control
        ' and pushes all its children, so the last child added is searched first. If the form
        ' holds no viewer, the stack runs empty and Peek throws InvalidOperationException.
        Do While Not TypeOf pilha.Peek Is CrystalReportViewer
            For Each c As Windows.Forms.Control In pilha.Pop.Controls
                pilha.Push(c)
            Next
        Loop
        ' Assigning to the function name sets the return value. The string is taken before the
        ' form closes.
        Visor = CType(pilha.Peek, CrystalReportViewer).ReportSource.ToString
        f.Close()
    End Function

    <Fact>
    Public Sub Menu_Titulos_A_Pagar_Abre_O_Relatorio_Com_Os_Filtros()
        Dim f = Forms.frm_rel_titulos_vencer_vencido_cp
        f.Show()
        f.cmb_fornecedor_inicial.Text = "A"
        f.cmb_fornecedor_final.Text = "ZZ"
        f.txt_ccusto_inicial.Text = "000001"
        f.txt_ccusto_final.Text = "000009"
        ' VB date literals are month/day/year, so #3/1/2024# is 1 March 2024. It must appear in
        ' the formula as date(2024,03,01).
        f.dt_data_inicial.Value = #3/1/2024#
        f.dt_data_final.Value = #3/31/2024#
        f.cmb_status.Text = "Pago"
        f.cmb_ordenar_por.Text = "Pagamento"
        f.bt_gerar.PerformClick()
        f.Close()
        Dim t As String = Visor(Forms.frm_rel_titulos_vencer_vencido_cp_mostra)
        Assert.Contains("rpt_titulos_vencer_vencidos_cp.rpt", t)
        ' With status Pago and ordering by Pagamento, the date range has to filter on
        ' data_pagamento.
        Assert.Contains("{ct_pag1.status} = 'Pago' and {ct_pag1.data_pagamento} >= date(2024,03,01) and {ct_pag1.data_pagamento} <= date(2024,03,31)", t)
        ' No company range is typed on the form, yet the formula has to span 000 to 999.
        Assert.Contains("{ct_pag1.id_empresa} >= '000' and {ct_pag1.id_empresa} <= '999'", t)
    End Sub

    ''' <summary>With the report window still open, a new name range generates the report again with that range.</summary>
    <Fact>
    Public Sub Arquitetos_Gerado_De_Novo_Com_Outra_Faixa()
        ' Rows left by an earlier run are removed first, so the insert cannot collide on the T8A
        ' codes.
        Conexao.Execute("delete from arquiteto where id_arquiteto like 'T8A%'")
        Conexao.Execute("insert into arquiteto (id_arquiteto, nome) values ('T8A1', 'ARQUITETO T8 A'), ('T8A2', 'ARQUITETO T8 B')")
        Forms.frm_menu.Show()
        Dim f = Forms.frm_rel_arquiteto
        f.Show()
        f.cmb_arquiteto_inicial.Text = "ARQUITETO T8 A"
        f.cmb_arquiteto_final.Text = "ARQUITETO T8 A"
        ' The first generation covers A to A. The second click, with the report window still open,
        ' must rebuild the formula as A to B rather than keep the first range.
        f.bt_gerar.PerformClick()
        f.cmb_arquiteto_final.Text = "ARQUITETO T8 B"
        f.bt_gerar.PerformClick()
        f.Close()
        ' The rows are deleted before Visor is read, because the formula is already held by the
        ' viewer.
        Conexao.Execute("delete from arquiteto where id_arquiteto like 'T8A%'")
        Assert.Contains("{arquiteto1.nome} >= 'ARQUITETO T8 A' and {arquiteto1.nome} <= 'ARQUITETO T8 B'", Visor(Forms.frm_rel_arquiteto_mostra))
    End Sub

    <Fact>
    Public Sub Comissao_Enche_A_Tabela_E_Abre_O_Relatorio()
        Conexao.Execute("delete from venda_a where id_usuario in ('T8', 'T9')")
        Conexao.Execute("delete from usuario where id_usuario in ('T8', 'T9')")
        Conexao.Execute("insert into usuario (id_usuario, nome, comissao) values ('T8', 'VENDEDOR T8', 5), ('T9', 'VENDEDOR T9', 2)")
        ' Both sales fall inside the May range, with zero down payment and a coefficient of 1, so
        ' the commission base is the full 1000 and 500.
        Conexao.Execute("insert into venda_a (id_venda, data_venda, id_usuario, id_ccusto, total_geral, valor_entrada, coeficiente_cp, corrigir_valor) values ('T8V1', '2024-05-10', 'T8', '000001', 1000, 0, 1, 1000), ('T9V1', '2024-05-11', 'T9', '000001', 500, 0, 1, 500)")
        Dim f = Forms.frm_rel_comissao
        f.Show()
        f.txt_vendedor_inicial.Text = "T8"
        f.txt_vendedor_final.Text = "T9"
        f.dt_data_inicial.Value = #5/1/2024#
        f.dt_data_final.Value = #5/31/2024#
        ' The assertions below expect each seller's own usuario.comissao rate to be applied to
        ' their sale.
        f.opt_fixo_usuario_venda.Checked = True
        f.bt_gerar.PerformClick()
        f.Close()
        Assert.Contains("rel_comissao.rpt", Visor(Forms.frm_rel_comissao_mostra))
        TB = New ADODB.Recordset
        ' In ADO, 2 and 3 are a dynamic cursor and optimistic locking.
        TB.Open("select valor_comissao from rel_comissao where id_venda = 'T8V1'", Conexao, 2, 3)
        ' T8's 5% of 1000 gives 50.
        Assert.Equal(50.0, CDbl(TB.Fields("valor_comissao").Value))
        ' Each seller's own rate: T9's 2% of 500.
        Assert.Equal(10.0, CDbl(Ler("valor_comissao", "rel_comissao where id_venda = 'T9V1'")))
        Conexao.Execute("delete from venda_a where id_usuario = 'T9'")
        Conexao.Execute("delete from usuario where id_usuario = 'T9'")
    End Sub

    <Fact>
    Public Sub Relatorio_Gerado_De_Novo_Usa_Os_Novos_Filtros()
        Dim f = Forms.frm_rel_fornecedor
        f.Show()
        f.cmb_fornecedor_inicial.Text = "A"
        f.cmb_fornecedor_final.Text = "B"
        f.bt_gerar.PerformClick()
        f.cmb_fornecedor_inicial.Text = "C"
        f.cmb_fornecedor_final.Text = "D"
        ' Same pattern as the architects test, but the form stays open until after the viewer is
        ' read. The second range, C to D, must replace A to B.
        f.bt_gerar.PerformClick()
        Assert.Contains("{fornecedor1.razao_social} >= 'C' and {fornecedor1.razao_social} <= 'D'", Visor(Forms.frm_rel_fornecedor_mostra))
        f.Close()
    End Sub

    <Fact>
    Public Sub Estoque_A_Faturar_Com_Os_Fins_Em_Branco_Nao_Fecha_A_Faixa()
        Dim f = Forms.frm_rel_estoque
        f.Show()
        ' This option sends the report to the frm_rel_estoque_faturar viewer instead of the plain
        ' stock viewer.
        f.opt_nao_contabil.Checked = True
        f.bt_gerar.PerformClick()
        Dim t As String = Visor(Forms.frm_rel_estoque_faturar)
        f.Close()
        Assert.Contains("{produto1.descricao} >= '' and {produto1.familia} >= ''", t)
        Assert.DoesNotContain("<= ''", t)
    End Sub

    ''' <summary>The Gerar button of the supplier-titles form opens the report, as F4 does.</summary>
    <Fact>
    Public Sub Titulo_Fornecedor_Gera_Pelo_Botao()
        Conexao.Execute("delete from fornecedor where id_fornecedor = '909881'")
        ' The supplier is seeded so its name can be typed into the combo box.
        Conexao.Execute("insert into fornecedor (id_fornecedor, razao_social) values ('909881', 'FORNECEDOR T8 GERAR')")
        Dim f = Forms.frm_rel_titulo_fornecedor
        f.Show()
        f.cmb_fornecedor.Text = "FORNECEDOR T8 GERAR"
        f.bt_gerar.PerformClick()
        ' Visibility is captured before the form closes and the row is deleted, so the assertion
        ' reflects the state right after Gerar.
        Dim aberto As Boolean = Forms.frm_rel_titulos_fornecedor_mostra.Visible
        f.Close()
        Conexao.Execute("delete from fornecedor where id_fornecedor = '909881'")
        Assert.True(aberto)
    End Sub

    ''' <summary>The Fechar button closes the outgoing NF-e report window.</summary>
    <Fact>
    Public Sub Nfe_De_Saida_Fecha_Pelo_Botao()
        Dim f = Forms.frm_rel_nfe_saida_mostra
        f.Show()
        ' Button1 is the Fechar button of this window.
        f.Button1.PerformClick()
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub Receitas_E_Despesas_Filtra_Todas_As_Contas_E_Mostra_O_Saldo()
        Conexao.Execute("delete from movimento_conta_corrente where id_conta_corrente = 'T8CC'")
        Conexao.Execute("delete from conta_corrente where id_conta = 'T8CC'")
        Conexao.Execute("insert into conta_corrente (id_conta, nome_titular) values ('T8CC', 'TITULAR T8')")
        ' Movements in 2037 keep other data out of the date range. Credit 150 on day 2 and debit
        ' 40 on day 3 give balances of 150 and 150 - 40 = 110.
        Conexao.Execute("insert into movimento_conta_corrente (id_conta_corrente, data_lancamento, valor_credito, valor_debito, somar_balancete, id_historico_conta, id_conta_contabil) values ('T8CC', '2037-03-02', 150, 0, 'Sim', '000001', '000001'), ('T8CC', '2037-03-03', 0, 40, 'Sim', '000001', '000001')")
        Dim f = Forms.frm_rel_receitas_despesas
        f.Show()
        f.dt_data_inicial.Value = #3/2/2037#
        f.dt_data_final.Value = #3/3/2037#
        f.cmb_filtrar.Text = "Sim"
        f.bt_apresentar.PerformClick()
        ' Column 6 of the summary grid holds the running balance. The grid's blank new row is
        ' skipped, and values are compared as formatted text with comma decimals.
        Assert.Equal({"150,00", "110,00"}, f.dbg_resumo.Rows.Cast(Of Windows.Forms.DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(6).Value)))
        Assert.Equal("110,00", f.txt_vsoma_total.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Fluxo_De_Caixa_Grava_Os_Dias_E_Abre_O_Relatorio()
        Conexao.Execute("delete from ct_rec where id_titulo = 'T8'")
        ' An open receivable of 123.45 due on 2 July, inside the 1 to 3 July range.
        Conexao.Execute("insert into ct_rec (id_titulo, id_parcela, id_empresa, status, data_vencimento, valor_total) values ('T8', '001', '001', 'Aberto', '2031-07-02', 123.45)")
        Dim f = Forms.frm_rel_fluxo_caixa
        f.Show()
        f.dt_data_inicial.Value = #7/1/2031#
        f.dt_data_final.Value = #7/3/2031#
        f.chk_contas_receber.Checked = True
        f.TXT_EMPRESA_INICIAL.Text = "000"
        f.TXT_EMPRESA_FINAL.Text = "999"
        ' Button1 generates both the staging table and the report.
        f.Button1.PerformClick()
        Assert.Contains("rpt_fluxo_caixa.rpt", Visor(Forms.frm_rel_fluxo_caixa_mostra))
        f.Close()
        TB = New ADODB.Recordset
        ' The first day's staging row must carry the title as both receivable and updated balance.
        TB.Open("select * from rel_fluxo_caixa where data_caixa = '2031-07-01' and contas_receber = 123.45 and saldo_atualizado = 123.45", Conexao, 2, 3)
        Assert.Equal(1, TB.RecordCount)
    End Sub

    ''' <summary>Titles due before the start date count once in the previous totals, whatever the number of days, and titles due inside the range not at all.</summary>
    <Fact>
    Public Sub Fluxo_De_Caixa_Conta_Os_Titulos_Anteriores_Uma_Vez()
        Conexao.Execute("delete from ct_rec where id_empresa = 'T8F'")
        Conexao.Execute("delete from ct_pag where id_empresa = 'T8F'")
        ' Per company T8F: receivable 100 falls before the start date and 10 inside the range;
        ' payable 40 falls before and 5 inside.
        Conexao.Execute("insert into ct_rec (id_titulo, id_parcela, id_empresa, status, data_vencimento, valor_total) values ('T8F', '001', 'T8F', 'Aberto', '2031-06-30', 100), ('T8F', '002', 'T8F', 'Aberto', '2031-07-02', 10)")
        Conexao.Execute("insert into ct_pag (id_titulo, id_parcela, id_empresa, status, data_vencimento, valor_total) values ('T8F', '001', 'T8F', 'Aberto', '2031-06-29', 40), ('T8F', '002', 'T8F', 'Aberto', '2031-07-03', 5)")
        Dim f = Forms.frm_rel_fluxo_caixa
        f.Show()
        f.dt_data_inicial.Value = #7/1/2031#
        f.dt_data_final.Value = #7/3/2031#
        f.chk_contas_receber.Checked = True
        f.chk_contas_pagar.Checked = True
        f.TXT_EMPRESA_INICIAL.Text = "T8F"
        f.TXT_EMPRESA_FINAL.Text = "T8F"
        f.Button1.PerformClick()
        Dim anteriores As String = f.txt_total_receber_anterior.Text & "/" & f.txt_total_pagar_anterior.Text
        f.Close()
        Conexao.Execute("delete from ct_rec where id_empresa = 'T8F'")
        Conexao.Execute("delete from ct_pag where id_empresa = 'T8F'")
        ' Expected previous totals are 100 and 40. Counting the earlier titles once per day of the
        ' 3-day range would give 300,00/120,00, and including the in-range titles would give
        ' 110,00/45,00.
        Assert.Equal("100,00/40,00", anteriores)
    End Sub

    ''' <summary>With the client range left blank, the service-order report runs from the first to the last client, also ones outside "A" to "ZZ".</summary>
    <Fact>
    Public Sub Ordem_De_Servico_Com_Os_Clientes_Em_Branco_Cobre_Todos()
        Conexao.Execute("delete from cliente where id_cliente in ('998801', '998802')")
        ' A name starting with a digit sorts before the letters, and ZZZ sorts after ZZ. So the
        ' blank range must reach beyond A to ZZ.
        Conexao.Execute("insert into cliente (id_cliente, razao_social) values ('998801', '3T8 CLIENTE'), ('998802', 'ZZZ T8 CLIENTE')")
        ' The first and last names are read after the insert, so they reflect the full client
        ' table as it now stands.
        Dim primeiro As String = Ler("razao_social", "cliente order by razao_social limit 1")
        Dim ultimo As String = Ler("razao_social", "cliente order by razao_social desc limit 1")
        Forms.frm_menu.Show()
        Dim f = Forms.frm_rel_ordem_servico
        f.Show()
        f.bt_gerar.PerformClick()
        Conexao.Execute("delete from cliente where id_cliente in ('998801', '998802')")
        Assert.Contains("{ordem_servico1.razao_social} >= '" & primeiro & "' and {ordem_servico1.razao_social} <= '" & ultimo & "'", Visor(Forms.frm_rel_ordem_servico_mostra))
    End Sub

    ''' <summary>The sale result screen searched for a sale with a delivery date, then for one without: the second search cannot fill the delivery date, and the user is told instead of seeing the first sale's date as this one's.</summary>
    <Fact>
    Public Sub Apuracao_De_Venda_Avisa_Quando_Nao_Carrega_Tudo()
        Conexao.Execute("delete from venda_a where id_venda in ('T8V51', 'T8V52')")
        ' T8V51 has a delivery date; T8V52 has a null one.
        Conexao.Execute("insert into venda_a (id_venda, id_empresa, orc_val, id_cliente, razao_social, total_geral, data_venda, data_entrega, coeficiente_cp, corrigir_valor) values ('T8V51', '001', 'ven', '998851', 'CLIENTE T8 A', 500, '2031-01-02', '2031-02-03', 0.1, 50), ('T8V52', '001', 'ven', '998852', 'CLIENTE T8 B', 300, '2031-01-02', null, 0.1, 30)")
        Dim f = Forms.frm_rel_apura_resultado
        Using d As New Dialogos
            f.Show()
            f.txt_codigo_venda.Text = "T8V51"
            f.bt_pesquisar.PerformClick()
            Assert.Equal({"CLIENTE T8 A", "500,00"}, {f.txt_nome_cliente.Text, f.txt_venda_liquida.Text})
            ' Dialogos collects the message texts shown while it is in scope. The first search
            ' must raise none.
            Assert.Empty(d.Textos)
            f.txt_codigo_venda.Text = "T8V52"
            f.bt_pesquisar.PerformClick()
            Assert.Equal({"CLIENTE T8 B", "300,00"}, {f.txt_nome_cliente.Text, f.txt_venda_liquida.Text})
            ' The second search still shows this sale's name and amount, but must also raise
            ' exactly this one warning.
            Assert.Equal({"Nem todos os dados da venda puderam ser carregados. Verifique."}, d.Textos)
            f.Close()
        End Using
        Conexao.Execute("delete from venda_a where id_venda in ('T8V51', 'T8V52')")
    End Sub

    <Fact>
    Public Sub Botao_Carne_Da_Venda_Abre_O_Relatorio_Da_Venda()
        Dim f = Forms.frm_cad_vendas
        Using d As New Dialogos
            f.Show()
            f.txt_id_venda_pesq.Text = "000000042"
            ' Button10 is the carnê button. It opens the carnê viewer filtered by the typed sale
            ' code.
            f.Button10.PerformClick()
            f.Close()
        End Using
        ' The formula is matched exactly as written, with no space before the equals sign.
        Assert.Contains("{ct_rec1.id_titulo}= '000000042'", Visor(Forms.frm_rel_carne_mostra))
    End Sub

    <Fact>
    Public Sub Pedido_De_Venda_Gera_O_Pdf()
        ' vPesquisa0 carries the sale code and vPesquisa1 the PDF path to the report form.
        vPesquisa0 = "000000043"
        vPesquisa1 = "c:\renvavo\clientes\T8\pedido_venda.pdf"
        ' GetFullPath normalises the forward slashes, so this names the same file as vPesquisa1.
        ' It is deleted first so that only a new export can pass.
        Dim arquivo As String = IO.Path.GetFullPath("c:/renvavo/clientes/T8/pedido_venda.pdf")
        If IO.File.Exists(arquivo) Then IO.File.Delete(arquivo)
        Dim t As String = Visor(Forms.frm_rel_cad_venda)
        Assert.Contains("{venda_a1.id_venda} = '000000043'", t)
        ' The exported file's text must contain the same string the viewer reports.
        Assert.Contains(t, IO.File.ReadAllText(arquivo))
    End Sub
End Class
