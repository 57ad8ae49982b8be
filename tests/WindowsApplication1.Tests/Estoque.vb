' Drives the purchase and stock screens as a user would, then reads back the rows they leave in
' the database. ComprasEstoque opens the menu as ADMIN for company 001 and lets a test type into a
' control and leave it. It also writes a fixed product, supplier and sale through Produto_E_Venda,
' which Limpa_Produto_E_Venda removes again, also from Dispose. Estoque's tests seed rows, open a
' screen through Pelo_Menu, act on its controls and check the result with Ler. A Dialogos is kept
' open around any click that brings up a message box or file dialog, so the modal window is
' answered and the test goes on.
Imports System.Windows.Forms

''' <summary>What the purchase and stock tests share: the menu open as after the login, rows written.</summary>
Public MustInherit Class ComprasEstoque
    Inherits Tela

    ''' <summary>
    ''' The base's cleanup runs first and the fixed rows are deleted after it, so a test that
    ''' stopped before its own cleanup still leaves no product, sale or J4 deposit behind.
    ''' </summary>
    Public Overrides Sub Dispose()
        MyBase.Dispose()
        Limpa_Produto_E_Venda()
    End Sub

    ''' <summary>
    ''' vUsuario and the company box are set before the click, so the screen it opens sees ADMIN and
    ''' company 001; with no item only the menu is shown, as the romaneio tests need before showing
    ''' the import screen themselves.
    ''' </summary>
    Protected Shared Sub Pelo_Menu(Optional item As Func(Of frm_menu, ToolStripItem) = Nothing)
        vUsuario = "ADMIN"
        Forms.frm_menu.Show()
        Forms.frm_menu.TXT_ID_EMPRESA.Text = "001"
        If item IsNot Nothing Then item(Forms.frm_menu).PerformClick()
    End Sub

    ''' <summary>
    ''' A Nothing texto keeps the control's text and only raises LostFocus, where these screens look
    ''' up what was typed, such as the product's name or the sale's client.
    ''' </summary>
    Protected Shared Sub Deixa(c As Control, Optional texto As String = Nothing)
        If texto IsNot Nothing Then c.Text = texto
        Evento(c, "LostFocus")
    End Sub

    ''' <summary>The user double-clicks the grid's first row.</summary>
    Protected Shared Sub Duplo(g As DataGridView, Optional evento As String = "CellContentDoubleClick")
        ' The current cell is moved first, so a handler reading the grid's current row sees row 0,
        ' the same row the event args name.
        g.CurrentCell = g(0, 0)
        Cadastros.Evento(g, evento, New DataGridViewCellEventArgs(0, 0))
    End Sub

    ''' <summary>
    ''' Statements run in the order given, so a delete can clear room for an insert that follows it.
    ''' </summary>
    Protected Shared Sub Executa(ParamArray sqls() As String)
        For Each s In sqls
            Conexao.Execute(s)
        Next
    End Sub

    ''' <summary>Product 994401 (stock 10 + 5) and supplier J4F1, and the sale J44000001 with one item.</summary>
    Protected Shared Function Produto_E_Venda() As Integer
        ' Clearing first means a run after one that never reached its cleanup does not meet these
        ' rows twice.
        Limpa_Produto_E_Venda()
        ' Stock is 10 in estoque_a plus 5 in estoque_b, 15 in all, which the stock tests start
        ' from: 15 - 3 = 12 after an exit of 3 and 15 - 2 = 13 after a loss of 2. The sale's item
        ' carries order PJ4, which the romaneio files name.
        Executa("insert into produto (id_produto, descricao, unidade_medida, estoque_a, estoque_b, valor_custo, valor_varejo, codigo_barras, codigo_produto_fornecedor) values ('994401', 'PRODUTO J4', 'UN', 10, 5, 2, 7.5, '7890000994401', 'CJ4')",
                "insert into fornecedor (id_fornecedor, razao_social, nome_fantasia, cnpj) values ('J4F1', 'FORNECEDOR J4', 'FORN J4', '11222333000181')",
                "insert into venda_a (id_venda, id_cliente, razao_social, data_venda, id_empresa) values ('J44000001', 'J4C', 'CLIENTE J4', '2024-05-10', '001')",
                "insert into venda_b (id_venda, data_venda, descricao_produto, quantidade, numero_pedido_fornecedor, orc_val, produto_planejado, id_empresa) values ('J44000001', '2024-05-10', 'ARMARIO J4', 2, 'PJ4', 'ven', 'Nao', '001')")
        ' The item's id_interno is returned for screens that find the sale item by that number, as
        ' the deposit test does.
        Return CInt(Ler("id_interno", "venda_b where id_venda = 'J44000001'"))
    End Function

    ''' <summary>
    ''' Deposits are matched by description prefix, so DEP J4 A and DEP J4 B made on the invoice
    ''' screen go too; the product's kardex rows from the stock moves are removed with it.
    ''' </summary>
    Protected Shared Sub Limpa_Produto_E_Venda()
        Executa("delete from produto where id_produto = '994401'", "delete from kardex where id_produto = '994401'",
                "delete from fornecedor where id_fornecedor = 'J4F1'", "delete from venda_a where id_venda = 'J44000001'",
                "delete from venda_b where id_venda = 'J44000001'", "delete from deposito where descricao_deposito like 'DEP J4%'")
    End Sub
End Class

''' <summary>Stock: lançamento avulso, perca de produto and its search, depósitos, etiquetas and the romaneio import, against MariaDB.</summary>
Public Class Estoque
    Inherits ComprasEstoque

    ''' <summary>
    ''' The first save has no reason and is refused with a message, which the Dialogos answers and
    ''' records. The second save takes 3 from estoque_b (5 - 3 = 2) and writes the kardex with the
    ''' total after the move, 12.
    ''' </summary>
    <Fact>
    Public Sub Lancamento_Avulso_Muda_O_Estoque_E_Grava_O_Kardex()
        Produto_E_Venda()
        Pelo_Menu(Function(m) m.LançamentoAvulsoDeEstoqueToolStripMenuItem)
        Dim f = Forms.frm_cad_lcto_avulso_estoque
        Deixa(f.txt_id_produto, "994401")
        Assert.Equal("PRODUTO J4", f.lbl_produto.Text)
        ' The label adds both stock columns, 10 + 5, shown with a comma as decimal sign.
        Assert.Equal("15,00", f.lbl_estoque.Text)
        f.opt_saida.Checked = True
        f.txt_quantidade.Text = "3"
        f.txt_documento.Text = "DOC J4"
        Using d As New Dialogos
            f.bt_salvar.PerformClick()
            Assert.Contains("Informe o motivo do lançamento.", d.Textos)
        End Using
        f.txt_motivo.Text = "CONTAGEM"
        f.bt_salvar.PerformClick()
        Assert.Equal(2.0, CDbl(Ler("estoque_b", "produto where id_produto = '994401'")))
        Assert.Equal(12.0, CDbl(Ler("estoque_atual", "kardex where id_produto = '994401' and tipo_movimento = 'AVULSO-S' and id_documento = 'DOC J4'")))
        f.Close()
    End Sub

    <Fact>
    Public Sub Perca_De_Produto_Grava_E_A_Pesquisa_Acha()
        Produto_E_Venda()
        ' Earlier losses of the product are removed so the read below meets only this test's row.
        Executa("delete from perca_produto where id_produto = '994401'")
        Pelo_Menu(Function(m) m.PercaDeProdutoToolStripMenuItem)
        Dim f = Forms.frm_cad_perca_produto
        Deixa(f.txt_id_venda, "J44000001")
        Assert.Equal("J4C - CLIENTE J4", f.lbl_cliente.Text)
        Deixa(f.cmb_produto, "PRODUTO J4")
        Assert.Equal("994401", f.txt_id_produto.Text)
        Deixa(f.txt_quantidade, "2")
        f.txt_motivo.Text = "QUEBROU"
        ' The user is chosen by name and saved by id, ADMIN, as the read below checks.
        Deixa(f.cmb_usuario, "ADMINISTRADOR")
        f.bt_salvar.PerformClick()
        Assert.Equal(2.0, CDbl(Ler("quantidade", "perca_produto where id_produto = '994401' and id_venda = 'J44000001' and motivo = 'QUEBROU' and id_usuario = 'ADMIN'")))
        Assert.Equal(13.0, CDbl(Ler("estoque_atual", "kardex where id_produto = '994401' and tipo_movimento = 'PERCPROD'")))
        f.bt_pesquisar.PerformClick()
        Dim p = Forms.frm_pesq_perca_produto
        Deixa(p.txt_pesquisa, "PRODUTO J4")
        ' Column 5 of the search grid's first row holds the reason typed on the loss screen.
        Assert.Equal("QUEBROU", p.dbg_perca(5, 0).Value)
        p.Close()
        f.Close()
        Executa("delete from perca_produto where id_produto = '994401'")
    End Sub

    <Fact>
    Public Sub Depositos_Cadastrados_Na_Nota_Informados_Alterados_E_Ajustados_No_Item_Da_Venda()
        ' item is the sale item's id_interno, typed below into the deposit screen to find its
        ' sale.
        Dim item = Produto_E_Venda()
        Pelo_Menu(Function(m) m.NotaFiscalDeEntradaToolStripMenuItem)
        Dim n = Forms.frm_cad_nf_entrada
        ' The deposit box is on the second tab; each name left there becomes a deposit, giving A
        ' and B.
        n.tab_controle.SelectedTab = n.TabPage2
        Deixa(n.cmb_deposito, "DEP J4 A")
        Deixa(n.cmb_deposito, "DEP J4 B")
        Dim i = Forms.frm_cad_informar_deposito
        i.Show()
        Deixa(i.txt_id_interno_produto, CStr(item))
        Assert.Equal("J44000001", i.txt_id_venda.Text)
        i.cmb_deposito.Text = "DEP J4 A"
        i.bt_salvar.PerformClick()
        ' venda_b keeps the deposit's description, not a code.
        Assert.Equal("DEP J4 A", Ler("id_deposito", "venda_b where id_venda = 'J44000001'"))
        i.cmb_deposito.Text = "DEP J4 A"
        Using d As New Dialogos
            ' Deleting A is refused while the sale item is stored there.
            i.Button1.PerformClick()
            Assert.Contains("Impossível excluir. Existem produtos lançados neste local de estocagem.", d.Textos)
        End Using
        i.Close()
        vPesquisa0 = CStr(item)
        Dim a = Forms.frm_cad_alterar_deposito
        ' The item is loaded through pesquisar_id_interno before Show, with vPesquisa0 holding the
        ' same id.
        a.txt_id_interno.Text = vPesquisa0
        a.pesquisar_id_interno()
        a.Show()
        Assert.Equal("ARMARIO J4", a.txt_descricao_produto.Text)
        ' opt_total moves the whole item to B.
        a.opt_total.Checked = True
        a.cmb_deposito.Text = "DEP J4 B"
        a.bt_salvar.PerformClick()
        Assert.Equal("DEP J4 B", Ler("id_deposito", "venda_b where id_venda = 'J44000001'"))
        Dim j = Forms.frm_cad_ajuste_deposito
        j.Show()
        Deixa(j.txt_id_venda, "J44000001")
        Assert.Equal("CLIENTE J4", j.txt_nome_cliente.Text)
        j.cmb_deposito.Text = "DEP J4 A"
        j.bt_salvar.PerformClick()
        Assert.Equal("DEP J4 A", Ler("id_deposito", "venda_b where id_venda = 'J44000001'"))
        j.Close()
        n.cmb_deposito.Text = "DEP J4 B"
        Using New Dialogos
            ' By now the item is back in A, so B holds nothing; the Dialogos answers the delete's
            ' window with OK or Yes.
            n.Button3.PerformClick()
        End Using
        Assert.Null(Ler("1", "deposito where descricao_deposito = 'DEP J4 B'"))
        n.Close()
    End Sub

    <Fact>
    Public Sub Etiquetas_Do_Produto_Enchem_A_Tabela_Do_Relatorio()
        Produto_E_Venda()
        Pelo_Menu(Function(m) m.ListaDeEtiquetaToolStripMenuItem)
        Dim f = Forms.frm_rel_etiqueta_produto
        Deixa(f.cmb_produto, "PRODUTO J4")
        ' The barcode box shows the product's EAN wrapped in asterisks.
        Assert.Equal("*7890000994401*", f.txt_barras.Text)
        f.txt_quantidade.Text = "3"
        ' Button2 adds the 3 labels; Button1, with model 01 chosen, fills etiqueta_produto with
        ' one row per label and opens the 6080 report form closed below.
        f.Button2.PerformClick()
        f.opt_modelo_01.Checked = True
        f.Button1.PerformClick()
        Assert.Equal(3, CInt(Ler("count(*)", "etiqueta_produto where id_codigo = '994401' and descricao = 'PRODUTO J4' and valor_venda = 7.5")))
        Forms.frm_rel_etiq_prod_6080.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub Romaneio_Importado_Do_Arquivo_Liga_O_Volume_A_Venda()
        Produto_E_Venda()
        Executa("delete from ped_romaneio where pedido = 'J44000001'", "insert into venda_b (id_venda, descricao_produto) values ('J44000001', 'TAMPO J4')")
        Dim arquivo = IO.Path.GetTempFileName()
        ' Two lines in the layout read for Kless: order PJ4 first, the EAN in the fourth field and
        ' the description in the ninth.
        IO.File.WriteAllText(arquivo, "PJ4;1;2;7890000000441;4;5;6;7;PORTA J4" & vbCrLf & "PJ4;1;2;7890000000442;4;5;6;7;GAVETA J4" & vbCrLf)
        Pelo_Menu()
        Dim f = Forms.frm_cad_importar_romaneio
        f.Show()
        f.cmb_fornecedor.Text = "Kless"
        ' Dialogos writes the temp file's path into the file dialog's name box and clicks Save or
        ' Open.
        Using d As New Dialogos With {.Arquivo = arquivo}
            f.bt_procurar.PerformClick()
        End Using
        f.bt_carregar.PerformClick()
        f.bt_salvar.PerformClick()
        Assert.Equal(2, CInt(Ler("count(*)", "ped_romaneio where romaneio = 'PJ4' and pedido = 'J44000001' and cliente = 'CLIENTE J4' and fornecedor = 'Kless'")))
        ' Keys join romaneio, supplier and EAN, as in PJ4 + Kless + 7890000000442 below; no row
        ' may carry the supplier alone as its key.
        Assert.Null(Ler("1", "ped_romaneio where chave_unica = 'Kless'"))
        Assert.Equal("GAVETA J4", Ler("descricao", "ped_romaneio where chave_unica = 'PJ4Kless7890000000442'"))
        Executa("delete from ped_romaneio where pedido = 'J44000001'")
    End Sub

    ''' <summary>The open dialog cancelled (its Cancel button clicked) after a file was chosen: the path box keeps that file, and the load reads it.</summary>
    <Fact>
    Public Sub Romaneio_Com_O_Dialogo_Cancelado_Carrega_O_Arquivo_Escolhido()
        Dim arquivo = IO.Path.GetTempFileName()
        IO.File.WriteAllText(arquivo, "PJ4;1;2;7890000000441;4;5;6;7;PORTA J4" & vbCrLf)
        Pelo_Menu()
        Dim f = Forms.frm_cad_importar_romaneio
        f.Show()
        f.cmb_fornecedor.Text = "Kless"
        f.txt_arquivo.Text = arquivo
        ' Only a Cancel button is clicked, so the dialog closes without a new choice and the path
        ' typed before has to stay.
        Using New Dialogos With {.Botoes = {"Cancel"}}
            f.bt_procurar.PerformClick()
        End Using
        Assert.Equal(arquivo, f.txt_arquivo.Text)
        f.bt_carregar.PerformClick()
        ' Column 8 holds the line's ninth field, the description.
        Assert.Equal("PORTA J4", f.dbg_itens(8, 0).Value)
    End Sub

    ''' <summary>A second file loaded over the first, without clearing the screen: the grid holds the second file's lines.</summary>
    <Fact>
    Public Sub Romaneio_Carregado_De_Novo_Mostra_O_Outro_Arquivo()
        ' In the K1 layout the description is the sixth field, cell 5, and the EAN the tenth.
        Dim f = Romaneio_K1("PJ4;RJ4K1;2;3;4;PORTA J4;6;7;8;7890000000451")
        Dim outro = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(outro, {"PJ4;RJ4K1;2;3;4;GAVETA J4;6;7;8;7890000000452", "PJ4;RJ4K1;2;3;4;TAMPO J4;6;7;8;7890000000453"})
        f.txt_arquivo.Text = outro
        f.bt_carregar.PerformClick()
        ' The grid's blank new row is skipped, so only the loaded lines are compared, in file
        ' order.
        Assert.Equal({"GAVETA J4", "TAMPO J4"}, f.dbg_itens.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(5).Value)))
    End Sub

    ''' <summary>The K1 manifest (order, romaneio, ..., description, ..., EAN) loaded from its file.</summary>
    Private Shared Function Romaneio_K1(ParamArray linhas() As String) As frm_cad_importar_romaneio
        ' Rows of RJ4K1 from earlier runs are cleared so the counts after saving see only this
        ' load; the path is typed into the box, so no file dialog opens.
        Executa("delete from ped_romaneio where romaneio = 'RJ4K1'")
        Dim arquivo = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(arquivo, linhas)
        Pelo_Menu()
        Dim f = Forms.frm_cad_importar_romaneio
        f.Show()
        f.cmb_fornecedor.Text = "K1"
        f.txt_arquivo.Text = arquivo
        f.bt_carregar.PerformClick()
        Return f
    End Function

    ''' <summary>A K1 manifest saved with F2 and then with the save button: each volume is written once.</summary>
    <Fact>
    Public Sub Romaneio_K1_Salvo_Duas_Vezes_Grava_Cada_Volume_Uma_Vez()
        Produto_E_Venda()
        Dim f = Romaneio_K1("PJ4;RJ4K1;2;3;4;PORTA J4;6;7;8;7890000000451")
        ' F2 on the form saves from the keyboard; the button then saves the same load a second
        ' time.
        Cadastros.Evento(f, "KeyDown", New KeyEventArgs(Keys.F2))
        f.bt_salvar.PerformClick()
        Assert.Equal(1, CInt(Ler("count(*)", "ped_romaneio where romaneio = 'RJ4K1'")))
        Executa("delete from ped_romaneio where romaneio = 'RJ4K1'")
    End Sub

    ''' <summary>A K1 row whose order no sale holds, after one whose order the sale J44000001 holds: the first is written with that sale and its client, the second with pedido 999999 and no client.</summary>
    <Fact>
    Public Sub Romaneio_K1_Sem_Venda_Nao_Leva_O_Cliente_Da_Linha_Anterior()
        Produto_E_Venda()
        ' Order PJ4X matches no sale item, while PJ4 matches J44000001.
        Dim f = Romaneio_K1("PJ4;RJ4K1;2;3;4;PORTA J4;6;7;8;7890000000451", "PJ4X;RJ4K1;2;3;4;GAVETA J4;6;7;8;7890000000452")
        f.bt_salvar.PerformClick()
        Assert.Equal("CLIENTE J4", Ler("cliente", "ped_romaneio where romaneio = 'RJ4K1' and ean = '7890000000451' and pedido = 'J44000001'"))
        Assert.Equal("", Ler("cliente", "ped_romaneio where romaneio = 'RJ4K1' and ean = '7890000000452' and pedido = '999999'"))
        Executa("delete from ped_romaneio where romaneio = 'RJ4K1'")
    End Sub

    ''' <summary>The Celmar panel's Gravar with the volume box left empty writes no package and ends (a watchdog types 0 in the box after 10 s, so a loop that did not end stops); with volume 2 it writes two packages of the sale's client.</summary>
    <Fact>
    Public Sub Romaneio_Celmar_Sem_Volume_Nao_Grava_Volumes()
        Produto_E_Venda()
        Executa("delete from ped_romaneio where romaneio = 'RJ4C'")
        Pelo_Menu()
        Dim f = Forms.frm_cad_importar_romaneio
        f.Show()
        Deixa(f.cmb_fornecedor, "Celmar")
        f.txt_romaneio_celmar.Text = "RJ4C"
        f.txt_numero_pedido_celmar.Text = "PJ4"
        f.txt_volume_celmar.Text = ""
        Dim vigiou As Boolean = False
        ' The timer fires once, 10 s after it starts, since its period is Infinite. It is disposed
        ' when the click returns, so it fires only if Gravar is still running then, and vigiou
        ' records that it did.
        Using vigia As New Threading.Timer(Sub(x)
                                               vigiou = True
                                               f.txt_volume_celmar.Text = "0"
                                           End Sub, Nothing, 10000, Threading.Timeout.Infinite)
            f.Button2.PerformClick()
        End Using
        ' The count is read and the rows deleted before the asserts, so a failing assert leaves no
        ' RJ4C rows.
        Dim gravados = CInt(Ler("count(*)", "ped_romaneio where romaneio = 'RJ4C'"))
        Executa("delete from ped_romaneio where romaneio = 'RJ4C'")
        Assert.False(vigiou)
        Assert.Equal(0, gravados)
        Deixa(f.cmb_fornecedor, "Celmar")
        f.txt_volume_celmar.Text = "2"
        f.Button2.PerformClick()
        ' Each key is 99, the romaneio and a seven-digit volume number, here 1 and 2.
        Assert.Equal(2, CInt(Ler("count(*)", "ped_romaneio where romaneio = 'RJ4C' and cliente = 'CLIENTE J4' and chave_unica in ('99RJ4C0000001', '99RJ4C0000002')")))
        Executa("delete from ped_romaneio where romaneio = 'RJ4C'")
    End Sub
End Class
