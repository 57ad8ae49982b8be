' Exercises each Parâmetros registration against the database, with the same order of steps in
' every test: remove leftovers, fill and save, read back with Ler, pick in a search screen,
' change, save, delete. Many tests also pin down how a form normalises what is typed, shown by the
' rows read back. Codes typed short are stored padded with zeros, and lower-case descriptions are
' stored upper case. Decimal commas become numbers, and some codes are generated. Validation
' messages are read from a Dialogos scope's Textos.
Imports System.Windows.Forms

''' <summary>Parâmetros menu: each registration saves, is found through its search screen, changes and deletes its row.</summary>
Public Class CadastrosParametros
    Inherits Tela

    ''' <summary>
    ''' Cost centre. The code typed as '987' is stored and searched as '000987', left-padded to six
    ''' digits after Sair on txt_codigo. '2,5' in the commission box is stored as 2.5.
    ''' </summary>
    <Fact>
    Public Sub Centro_De_Custo()
        Menu(Function(m) m.CentroDeCustoToolStripMenuItem)
        Conexao.Execute("delete from centro_custo where id_ccusto = '000987'")
        Dim f = Forms.frm_cad_ccusto
        f.txt_codigo.Text = "987"
        Sair(f.txt_codigo)
        f.txt_descricao.Text = "CCUSTO J1"
        f.txt_perc_comissao.Text = "2,5"
        Sair(f.txt_perc_comissao)
        f.bt_salvar.PerformClick()
        ' CDbl turns the stored commission into a Double so it compares with 2.5.
        Assert.Equal(2.5, CDbl(Ler("comissao_ccusto", "centro_custo where id_ccusto = '000987'")))
        Dim p = Forms.frm_pesq_ccusto
        p.Show()
        p.txt_pesquisa.Text = "CCUSTO J1"
        Sair(p.txt_pesquisa)
        ' Escolher picks the grid row holding '000987', and Sair on f.txt_codigo then loads it
        ' back into the form.
        Escolher(p.dbg_ccusto, "000987")
        Sair(f.txt_codigo)
        Assert.Equal("CCUSTO J1", f.txt_descricao.Text)
        f.txt_descricao.Text = "CCUSTO J1 B"
        f.bt_salvar.PerformClick()
        Assert.Equal("CCUSTO J1 B", Ler("descricao_ccusto", "centro_custo where id_ccusto = '000987'"))
        ' The padded code is set again before the delete, matching the stored id.
        f.txt_codigo.Text = "000987"
        Using New Dialogos
            f.bt_excluir.PerformClick()
        End Using
        Assert.Null(Ler("1", "centro_custo where id_ccusto = '000987'"))
        f.Close()
    End Sub

    ''' <summary>
    ''' Payment method. Code '987' is stored as '000987', and 'fp j1' becomes 'FP J1' once its box
    ''' is left. '1,50' is saved as taxa_mensal 1.5, which the where clause tests directly.
    ''' </summary>
    <Fact>
    Public Sub Forma_De_Pagamento()
        Menu(Function(m) m.FormaDePagamentoToolStripMenuItem)
        Conexao.Execute("delete from forma_pagamento where id_fp = '000987'")
        Dim f = Forms.frm_cad_fp
        f.txt_codigo_forma_pagamento.Text = "987"
        Sair(f.txt_codigo_forma_pagamento)
        f.txt_descricao_forma_pagamento.Text = "fp j1"
        Sair(f.txt_descricao_forma_pagamento)
        f.cmb_lancar_financeiro.Text = "Sim"
        f.txt_taxa_mensal.Text = "1,50"
        f.bt_salvar.PerformClick()
        Assert.Equal("FP J1", Ler("descricao_fp", "forma_pagamento where id_fp = '000987' and taxa_mensal = 1.5"))
        Dim p = Forms.frm_pesq_fp
        p.Show()
        p.txt_pesquisa_fp.Text = "FP J1"
        Sair(p.txt_pesquisa_fp)
        Escolher(p.dbg_fp, "000987")
        Sair(f.txt_codigo_forma_pagamento)
        ' The search choice followed by Sair reloads the form, so the combo shows the saved 'Sim'
        ' again.
        Assert.Equal("Sim", f.cmb_lancar_financeiro.Text)
        f.txt_descricao_forma_pagamento.Text = "FP J1 B"
        f.bt_salvar.PerformClick()
        Assert.Equal("FP J1 B", Ler("descricao_fp", "forma_pagamento where id_fp = '000987'"))
        f.txt_codigo_forma_pagamento.Text = "000987"
        Using New Dialogos
            f.bt_excluir.PerformClick()
        End Using
        Assert.Null(Ler("1", "forma_pagamento where id_fp = '000987'"))
        f.Close()
    End Sub

    ''' <summary>
    ''' Payment condition with 3 instalments, a 30-day interval and coefficient '0,35', read back as
    ''' 0.35. quantidade_parcela_cp is compared with the text '3'.
    ''' </summary>
    <Fact>
    Public Sub Condicao_De_Pagamento()
        Menu(Function(m) m.CondiçãoDePagamentoToolStripMenuItem)
        Conexao.Execute("delete from condicao_pagamento where id_cp = '000987'")
        Dim f = Forms.frm_cad_cp
        f.txt_codigo.Text = "987"
        Sair(f.txt_codigo)
        f.txt_descricao.Text = "CP J1"
        f.txt_qtde_parcela.Text = "3"
        f.txt_intervalo.Text = "30"
        f.txt_coeficiente.Text = "0,35"
        f.bt_salvar.PerformClick()
        Assert.Equal(0.35, Ler("coeficiente_cp", "condicao_pagamento where id_cp = '000987' and quantidade_parcela_cp = '3'"))
        Dim p = Forms.frm_pesq_cp
        p.Show()
        Escolher(p.dbg_cp, "000987")
        Sair(f.txt_codigo)
        Assert.Equal("30", f.txt_intervalo.Text)
        ' The exception box accepts S or N. 'X' makes the save show the message, and the save with
        ' 'S' is then stored.
        f.txt_excecao.Text = "X"
        Using d As New Dialogos
            f.bt_salvar.PerformClick()
            Assert.Contains("Informe S para Sim ou N para não", d.Textos)
            f.txt_excecao.Text = "S"
            f.bt_salvar.PerformClick()
            Assert.Equal("S", Ler("excecao", "condicao_pagamento where id_cp = '000987'"))
            f.txt_codigo.Text = "000987"
            f.bt_excluir.PerformClick()
        End Using
        Assert.Null(Ler("1", "condicao_pagamento where id_cp = '000987'"))
        f.Close()
    End Sub

    ''' <summary>
    ''' NF-e observation. Code '987' is padded to '000987', and the description is changed and read
    ''' back before deletion.
    ''' </summary>
    <Fact>
    Public Sub Observacao_Da_NFe()
        Menu(Function(m) m.ObservaçõesNFeToolStripMenuItem)
        Conexao.Execute("delete from observacao where id_observacao = '000987'")
        Dim f = Forms.frm_cad_observacao
        f.txt_codigo.Text = "987"
        Sair(f.txt_codigo)
        f.txt_descricao.Text = "OBS J1"
        f.bt_salvar.PerformClick()
        Assert.Equal("OBS J1", Ler("descricao_observacao", "observacao where id_observacao = '000987'"))
        Dim p = Forms.frm_pesq_observacao
        p.Show()
        Escolher(p.dbg_obs, "000987")
        Sair(f.txt_codigo)
        Assert.Equal("OBS J1", f.txt_descricao.Text)
        f.txt_descricao.Text = "OBS J1 B"
        f.bt_salvar.PerformClick()
        Assert.Equal("OBS J1 B", Ler("descricao_observacao", "observacao where id_observacao = '000987'"))
        f.txt_codigo.Text = "000987"
        Using New Dialogos
            f.bt_excluir.PerformClick()
        End Using
        Assert.Null(Ler("1", "observacao where id_observacao = '000987'"))
        f.Close()
    End Sub

    ''' <summary>
    ''' CFOP code '5987' is kept as typed, without padding.
    ''' </summary>
    <Fact>
    Public Sub Cfop()
        Menu(Function(m) m.CFOPToolStripMenuItem)
        Conexao.Execute("delete from cfop where id_cfop = '5987'")
        Dim f = Forms.frm_cad_cfop
        f.txt_codigo.Text = "5987"
        Sair(f.txt_codigo)
        f.txt_descricao.Text = "CFOP J1"
        Using d As New Dialogos
            ' Saving while txt_financeiro is empty must produce the message below, and the second
            ' save with 'S' stores the row.
            f.bt_salvar.PerformClick()
            Assert.Contains("Informe se a C.F.O.P. tem financeiro.", d.Textos)
        End Using
        f.txt_financeiro.Text = "S"
        f.bt_salvar.PerformClick()
        Assert.Equal("CFOP J1", Ler("descricao_cfop", "cfop where id_cfop = '5987'"))
        Dim p = Forms.frm_pesq_cfop
        p.Show()
        Escolher(p.dbg_cfop, "5987")
        Sair(f.txt_codigo)
        Assert.Equal("S", f.txt_financeiro.Text)
        f.txt_financeiro.Text = "N"
        f.bt_salvar.PerformClick()
        ' Changing the flag from 'S' to 'N' is saved into financeiro_cfop.
        Assert.Equal("N", Ler("financeiro_cfop", "cfop where id_cfop = '5987'"))
        f.txt_codigo.Text = "5987"
        Using New Dialogos
            f.bt_excluir.PerformClick()
        End Using
        Assert.Null(Ler("1", "cfop where id_cfop = '5987'"))
        f.Close()
    End Sub

    ''' <summary>A new carrier (no code typed) takes the number after the last one.</summary>
    <Fact>
    Public Sub Transportadora()
        Menu(Function(m) m.TransportadoraToolStripMenuItem)
        ' The prefix match removes both 'TRANSP J1' and a renamed 'TRANSP J1 B' left by an earlier
        ' run.
        Conexao.Execute("delete from transportadora where razao_social_transportadora like 'TRANSP J1%'")
        ' Val turns the highest stored code into a number, for example '000041' into 41.
        Dim ultimo As Double = Val(Ler("max(id_transportadora)", "transportadora").ToString)
        Dim f = Forms.frm_cad_transportadora
        f.txt_razao_social.Text = "TRANSP J1"
        f.txt_cidade.Text = "SANTOS"
        f.bt_salvar.PerformClick()
        Dim codigo As String = Ler("id_transportadora", "transportadora where razao_social_transportadora = 'TRANSP J1'")
        ' With no code typed, the new carrier must get the next number padded to six digits: 41 +
        ' 1 gives '42', then '000042'.
        Assert.Equal(CStr(ultimo + 1).PadLeft(6, "0"c), codigo)
        Dim p = Forms.frm_pesq_transp
        p.Show()
        p.txt_pesquisa.Text = "TRANSP J1"
        Sair(p.txt_pesquisa)
        ' The carrier search row is chosen by its name, not by its code.
        Escolher(p.dbg_transp, "TRANSP J1")
        Sair(f.txt_codigo)
        Assert.Equal("SANTOS", f.txt_cidade.Text)
        f.txt_razao_social.Text = "TRANSP J1 B"
        f.bt_salvar.PerformClick()
        Assert.Equal("TRANSP J1 B", Ler("razao_social_transportadora", "transportadora where id_transportadora = '" & codigo & "'"))
        f.txt_codigo.Text = codigo
        Using New Dialogos
            f.bt_excluir.PerformClick()
        End Using
        Assert.Null(Ler("1", "transportadora where id_transportadora = '" & codigo & "'"))
        f.Close()
    End Sub

    ''' <summary>
    ''' Car registration keyed by plate. Leaving txt_placa after typing the plate loads the car, and
    ''' km is read back as a number, 1200 and then 1500.
    ''' </summary>
    <Fact>
    Public Sub Carro()
        Menu(Function(m) m.CarrosToolStripMenuItem)
        Conexao.Execute("delete from carro where placa = 'JJJ0987'")
        Dim f = Forms.frm_cad_carro
        f.txt_placa.Text = "JJJ0987"
        Sair(f.txt_placa)
        f.txt_modelo.Text = "CARRO J1"
        f.txt_km_rodado.Text = "1200"
        f.bt_salvar.PerformClick()
        Assert.Equal(1200.0, Ler("km", "carro where placa = 'JJJ0987'"))
        Dim p = Forms.frm_pesq_carro
        p.Show()
        ' The grid rows are only scanned for one whose column 1 holds the model, so the check
        ' passes wherever the car sits. No row is chosen.
        Assert.Contains(p.dbg_carro.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(1).Value) = "CARRO J1")
        p.Close()
        f.txt_placa.Text = "JJJ0987"
        Sair(f.txt_placa)
        ' The km 1200 is shown back as '1200', without decimals.
        Assert.Equal("1200", f.txt_km_rodado.Text)
        f.txt_km_rodado.Text = "1500"
        f.bt_salvar.PerformClick()
        Assert.Equal(1500.0, Ler("km", "carro where placa = 'JJJ0987'"))
        f.txt_placa.Text = "JJJ0987"
        Using New Dialogos
            f.bt_excluir.PerformClick()
        End Using
        Assert.Null(Ler("1", "carro where placa = 'JJJ0987'"))
        f.Close()
    End Sub

    ''' <summary>
    ''' Architect registration. Commission type 'RT5' must be saved as comissao = 5, which the
    ''' lookup of the generated id requires.
    ''' </summary>
    <Fact>
    Public Sub Arquiteto()
        Menu(Function(m) m.ArquitetoToolStripMenuItem)
        Conexao.Execute("delete from arquiteto where nome like 'ARQUITETO J1%'")
        Dim f = Forms.frm_cad_arquiteto
        Using New Dialogos
            f.txt_nome.Text = "ARQUITETO J1"
            f.cmb_tipo_comissao.Text = "RT5"
            Sair(f.cmb_tipo_comissao)
            f.bt_salvar.PerformClick()
            Dim codigo As String = Ler("id_arquiteto", "arquiteto where nome = 'ARQUITETO J1' and comissao = 5")
            Dim p = Forms.frm_pesq_arquiteto
            p.Show()
            ' The search runs first with 'Nom' in cmb_pesquisa and then with 'Nome'. The row is
            ' chosen from the grid after the second search.
            p.cmb_pesquisa.Text = "Nom"
            p.txt_pesquisa.Text = "ARQUITETO J1"
            p.bt_pesquisa.PerformClick()
            p.cmb_pesquisa.Text = "Nome"
            p.bt_pesquisa.PerformClick()
            Escolher(p.dg_pesquisa, codigo, "CellContentDoubleClick")
            Sair(f.txt_codigo)
            Assert.Equal("RT5", f.cmb_tipo_comissao.Text)
            f.txt_nome.Text = "ARQUITETO J1 B"
            f.bt_salvar.PerformClick()
            Assert.Equal("ARQUITETO J1 B", Ler("nome", "arquiteto where id_arquiteto = '" & codigo & "'"))
            f.txt_codigo.Text = codigo
            f.bt_excluir.PerformClick()
            Assert.Null(Ler("1", "arquiteto where id_arquiteto = '" & codigo & "'"))
        End Using
        f.Close()
    End Sub

    ''' <summary>
    ''' Finance company. Code '987' becomes '00987', five digits, and rate '2,4' is stored as 2.4.
    ''' </summary>
    <Fact>
    Public Sub Financeira()
        Menu(Function(m) m.FinanceiraToolStripMenuItem)
        Conexao.Execute("delete from financeira where codigo = '00987'")
        Dim f = Forms.frm_cad_financeira
        Using New Dialogos
            f.txt_codigo.Text = "987"
            Sair(f.txt_codigo)
            f.txt_nome.Text = "FINANCEIRA J1"
            f.txt_taxa.Text = "2,4"
            Sair(f.txt_taxa)
            f.bt_salvar.PerformClick()
            Assert.Equal(2.4, CDbl(Ler("taxa", "financeira where codigo = '00987'")))
            Dim p = Forms.frm_pesq_financeira
            p.Show()
            ' This search grid's row is chosen with the 'DoubleClick' event name, whereas the
            ' other search screens here use 'CellContentDoubleClick'.
            Escolher(p.dbg_financeira, "00987", "DoubleClick")
            Sair(f.txt_codigo)
            Assert.Equal("FINANCEIRA J1", f.txt_nome.Text)
            f.txt_nome.Text = "FINANCEIRA J1 B"
            f.bt_salvar.PerformClick()
            Assert.Equal("FINANCEIRA J1 B", Ler("nome", "financeira where codigo = '00987'"))
            f.txt_codigo.Text = "00987"
            f.bt_excluir.PerformClick()
        End Using
        Assert.Null(Ler("1", "financeira where codigo = '00987'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Condominio()
        Menu(Function(m) m.CadastroDeCondominioToolStripMenuItem)
        Conexao.Execute("delete from condominio where nome_condominio like 'CONDOMINIO J1%'")
        Dim f = Forms.frm_cad_condominio
        Using d As New Dialogos
            f.txt_condominio.Text = "CONDOMINIO J1"
            ' Saving with only the condominium name filled must produce the description message,
            ' and the save after rtb_descricao is filled stores the row.
            f.bt_salvar.PerformClick()
            Assert.Contains("Preencha o camo de descrição.", d.Textos)
            f.rtb_descricao.Text = "TORRE A"
            f.bt_salvar.PerformClick()
            ' ind_codigo is generated, so it is read back by the condominium name.
            Dim codigo As String = Ler("ind_codigo", "condominio where nome_condominio = 'CONDOMINIO J1'")
            Dim p = Forms.frm_pesq_cad_condominio
            p.Show()
            p.cmb_condominio.Text = "CONDOMINIO J1"
            Sair(p.cmb_condominio)
            ' The condominium search lists the towers of the name chosen in cmb_condominio. Column
            ' 0 holds the tower description and column 2 its code.
            Assert.Equal({"TORRE A", codigo}, {p.dg_descricao(0, 0).Value, p.dg_descricao(2, 0).Value})
            p.Close()
            ' Typing the tower code and leaving the box reloads the tower into the registration
            ' form.
            f.txt_id_condominio.Text = codigo
            Sair(f.txt_id_condominio)
            Assert.Equal("TORRE A", f.rtb_descricao.Text)
            f.rtb_descricao.Text = "TORRE B"
            f.bt_salvar.PerformClick()
            Assert.Equal("TORRE B", Ler("descricao", "condominio where ind_codigo = '" & codigo & "'"))
            f.txt_id_condominio.Text = codigo
            f.bt_excluir.PerformClick()
            Assert.Null(Ler("1", "condominio where ind_codigo = '" & codigo & "'"))
        End Using
        f.Close()
    End Sub

    ''' <summary>Two towers of one condominium name: the search shows each with the count of its own sales.</summary>
    <Fact>
    Public Sub Condominio_Pesquisa_Conta_As_Vendas_De_Cada_Torre()
        Conexao.Execute("delete from condominio where ind_codigo in ('998801', '998802')")
        Conexao.Execute("delete from venda_a where id_venda = '998801'")
        Conexao.Execute("insert into condominio (ind_codigo, nome_condominio, descricao) values ('998801', 'CONDOMINIO J1 QP', 'TORRE A'), ('998802', 'CONDOMINIO J1 QP', 'TORRE B')")
        ' The single sale points at '998802', so TORRE B must count 1 and TORRE A 0.
        Conexao.Execute("insert into venda_a (id_venda, id_condominio) values ('998801', '998802')")
        Dim p = Forms.frm_pesq_cad_condominio
        p.Show()
        p.cmb_condominio.Text = "CONDOMINIO J1 QP"
        Sair(p.cmb_condominio)
        ' Each row except the grid's new-row placeholder becomes 'description=count' from columns
        ' 0 and 1. Sorting the strings makes the comparison independent of the grid's row order.
        Dim linhas = p.dg_descricao.Rows.Cast(Of DataGridViewRow).Where(Function(l) Not l.IsNewRow).Select(Function(l) l.Cells(0).Value & "=" & l.Cells(1).Value).OrderBy(Function(s) s)
        Assert.Equal({"TORRE A=0", "TORRE B=1"}, linhas)
        p.Close()
        Conexao.Execute("delete from condominio where ind_codigo in ('998801', '998802')")
        Conexao.Execute("delete from venda_a where id_venda = '998801'")
    End Sub

    ''' <summary>The company: saved (the form closes), found again by its code, changed; the NF-e entry's company search lists it.</summary>
    <Fact>
    Public Sub Empresa()
        Using New Dialogos
            Menu(Function(m) m.EmpresaToolStripMenuItem1)
            Conexao.Execute("delete from empresa where id_empresa = '987'")
            Dim f = Forms.frm_cad_empresa
            f.txt_empresa.Text = "987"
            Sair(f.txt_empresa)
            f.txt_razao_social.Text = "EMPRESA J1"
            f.txt_cnpj.Text = "11222333000181"
            f.bt_salvar.PerformClick()
            ' The company form is hidden after a successful save. It is opened again from the menu
            ' and Forms.frm_cad_empresa is read anew before code '987' is reloaded.
            Assert.False(f.Visible)
            Assert.Equal("11222333000181", Ler("cnpj", "empresa where id_empresa = '987' and razao_social = 'EMPRESA J1'"))
            Menu(Function(m) m.EmpresaToolStripMenuItem1)
            f = Forms.frm_cad_empresa
            f.txt_empresa.Text = "987"
            Sair(f.txt_empresa)
            Assert.Equal("EMPRESA J1", f.txt_razao_social.Text)
            f.txt_razao_social.Text = "EMPRESA J1 B"
            f.bt_salvar.PerformClick()
        End Using
        ' The renamed company is checked after the Dialogos scope ends.
        Assert.Equal("EMPRESA J1 B", Ler("razao_social", "empresa where id_empresa = '987'"))
        Dim p = Forms.frm_pesq_empresa
        p.Show()
        ' Choosing the company in this search stores its code in vCodEmpresaNF, which the next
        ' assertion reads.
        Escolher(p.dbg_empresa, "EMPRESA J1 B", "CellContentDoubleClick")
        Assert.Equal("987", vCodEmpresaNF)
        Conexao.Execute("delete from empresa where id_empresa = '987'")
    End Sub

    ''' <summary>A discount box left holding text that is no number (pasted, two decimal commas) is set to zero.</summary>
    <Fact>
    Public Sub Empresa_Desconto_Que_Nao_E_Numero_Fica_Zero()
        Menu(Function(m) m.EmpresaToolStripMenuItem1)
        Dim f = Forms.frm_cad_empresa
        f.txt_desconto_01.Text = "1,,5"
        Sair(f.txt_desconto_01)
        ' The reset uses the forms' two-decimal comma format, '0,00'.
        Assert.Equal("0,00", f.txt_desconto_01.Text)
        f.Close()
    End Sub

    ''' <summary>The company's progressive commission bands, opened from the company screen, saved, found, changed and deleted.</summary>
    <Fact>
    Public Sub Comissao_Variavel()
        Menu(Function(m) m.EmpresaToolStripMenuItem1)
        ' Bands of company '987' are cleared first, so the later lookup by valor_final and
        ' percentual finds only this run's row.
        Conexao.Execute("delete from comissao_variavel where id_empresa = '987'")
        Dim e = Forms.frm_cad_empresa
        e.txt_empresa.Text = "987"
        e.cmb_sistema_comissao.Text = "Progressiva"
        ' Choosing 'Progressiva' and leaving cmb_sistema_comissao opens the variable-commission
        ' form, which the Visible assertion checks. The code typed just before is the id_empresa
        ' the band is saved under.
        Sair(e.cmb_sistema_comissao)
        Dim f = Forms.frm_cad_comissao_variavel
        Assert.True(f.Visible)
        f.txt_valor_inicial.Text = "0"
        f.txt_valor_final.Text = "1000"
        f.txt_percentual.Text = "2,5"
        f.bt_salvar.PerformClick()
        ' id_codigo is numeric, so the later where clauses use it without quotes.
        Dim codigo As String = Ler("id_codigo", "comissao_variavel where id_empresa = '987' and valor_final = 1000 and percentual = 2.5").ToString
        Dim p = Forms.frm_pesq_comissao_variavel
        p.Show()
        Escolher(p.dbg_pesquisa, codigo, "CellContentDoubleClick")
        ' The chosen band is loaded into the open form with two decimals, so 1000 shows as
        ' '1000,00'.
        Assert.Equal("1000,00", f.txt_valor_final.Text)
        f.txt_percentual.Text = "3"
        f.bt_salvar.PerformClick()
        Assert.Equal(3.0, CDbl(Ler("percentual", "comissao_variavel where id_codigo = " & codigo)))
        f.txt_id.Text = codigo
        f.bt_excluir.PerformClick()
        Assert.Null(Ler("1", "comissao_variavel where id_codigo = " & codigo))
        f.Close()
        ' The company form that opened the band form is closed last.
        e.Close()
    End Sub
End Class
