' Sets up and tears down a shared fixture for the finance screen tests, working straight on the
' database connection. The constructor first deletes any rows carrying the J3 markers. It then
' inserts one company, client, supplier, cost centre, payment method, bank, an account with
' balance 1000, a debit and a credit history and an accounting account, and opens the menu on
' company 903. Dispose runs the same deletions again, so each test instance starts from the seeded
' rows whether or not an earlier run ended cleanly. Clicar, Coluna and Titulo are helpers that the
' partial-class test files share to drive grids and plant open bills.
Imports System.Windows.Forms

''' <summary>
''' Finance screens from the menu on MariaDB: receivables, payables, settlements, permuta and the bank
''' account. Its own company, client, supplier, cost centre, payment method, bank, account and history.
''' </summary>
Partial Public Class Financeiro
    Inherits Tela

    Public Sub New()
        vUsuario = "ADMIN"
        ' Clearing first lets the inserts below succeed even when an earlier run stopped before
        ' Dispose and left its rows behind.
        Limpar()
        ' Each entry is appended to "insert into ", so it starts with a table name;
        ' historico_conta gets two rows, J3HD on the D side and J3HC on the C side, which Titulo
        ' uses for payables and receivables.
        For Each s In {"empresa (id_empresa, razao_social) values ('903', 'EMPRESA J3')",
                       "cliente (id_cliente, razao_social, cnpj) values ('J3C001', 'CLIENTE J3', '11.222.333/0001-J3')",
                       "fornecedor (id_fornecedor, razao_social) values ('J3F001', 'FORNECEDOR J3')",
                       "centro_custo (id_ccusto, descricao_ccusto) values ('J3CC', 'CENTRO J3')",
                       "forma_pagamento (id_fp, descricao_fp) values ('J3FP', 'FORMA J3')",
                       "banco (id_banco, descricao_banco) values ('J3B', 'BANCO J3')",
                       "conta_corrente (id_conta, nome_titular, descricao_banco, saldo) values ('J3CONTA', 'TITULAR J3', 'BANCO J3', 1000)",
                       "historico_conta (id_historico_conta, descricao_historico, d_c) values ('J3HD', 'DESPESA J3', 'D'), ('J3HC', 'RECEITA J3', 'C')",
                       "conta_contabil (id_conta_contabil, descricao_conta_contabil, id_historico_conta, somar_balancete) values ('J3K', 'CONTA J3', 'J3HD', 'Sim')"}
            Conexao.Execute("insert into " & s)
        Next
        ' Bills saved through the screens carry id_empresa 903, the same as the ones Titulo
        ' plants, as the payables save test checks.
        Forms.frm_menu.Show()
        Forms.frm_menu.TXT_ID_EMPRESA.Text = "903"
        Forms.frm_menu.CMB_RAZAO_EMPRESA.Text = "EMPRESA J3"
    End Sub

    Private Shared Sub Limpar()
        ' The patterns cover everything the tests create: 'J3H_' matches both histories, '%J3%'
        ' catches titles padded to 0000J3…, '%J3' matches the end of the returned-cheque
        ' documents, and J3CONTB is the second account that one bank test adds.
        For Each s In {"empresa where id_empresa = '903'", "cliente where id_cliente = 'J3C001'", "fornecedor where id_fornecedor = 'J3F001'",
                       "centro_custo where id_ccusto = 'J3CC'", "forma_pagamento where id_fp = 'J3FP'", "banco where id_banco = 'J3B'",
                       "conta_corrente where id_conta in ('J3CONTA', 'J3CONTB')", "historico_conta where id_historico_conta like 'J3H_'",
                       "conta_contabil where id_conta_contabil = 'J3K'", "ct_rec where id_titulo like '%J3%'", "ct_pag where id_titulo like '%J3%'",
                       "movimento_conta_corrente where id_conta_corrente in ('J3CONTA', 'J3CONTB', 'J3NADA')", "permuta where id_permuta like '%J3%'",
                       "cheques_devolvidos where cnpj like '%J3'", "venda_a where id_venda like '%J3%'", "acompanhamento where id_venda like '%J3%'",
                       "requisicao_compra_b where id_venda like '%J3%'", "anotacao where id_venda like '%J3%'", "controle_indicador where id_cliente_1 = 'J3C001'"}
            Conexao.Execute("delete from " & s)
        Next
    End Sub

    Public Overrides Sub Dispose()
        MyBase.Dispose()
        Limpar()
    End Sub

    ''' <summary>Clicks a grid's cell: raises its protected On&lt;evento&gt; (CellClick, CellContentClick, CellDoubleClick ...).</summary>
    Private Shared Sub Clicar(g As DataGridView, evento As String, coluna As Integer, linha As Integer)
        ' Setting CurrentCell first means a handler that reads the grid's current cell or row sees
        ' the same cell that the event arguments name.
        g.CurrentCell = g(coluna, linha)
        Cadastros.Evento(g, evento, New DataGridViewCellEventArgs(coluna, linha))
    End Sub

    ''' <summary>The texts of a grid's column, one per row (not the new-row line).</summary>
    Private Shared Function Coluna(g As DataGridView, c As Integer) As String()
        ' Skipping the new-row line keeps the array length equal to the number of data rows, so an
        ' empty grid gives an empty array.
        Return g.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(c).Value)).ToArray
    End Function

    ''' <summary>An open title of company 903 in ct_rec (client J3C001) or ct_pag (supplier J3F001), due on a yyyy-MM-dd date.</summary>
    Private Shared Sub Titulo(tabela As String, titulo As String, parcela As String, vencimento As String, total As Double, Optional permuta As String = "")
        ' The table name alone picks the party column, client J3C001 or supplier J3F001, and the
        ' history: credit J3HC for ct_rec, debit J3HD otherwise.
        Dim rec As Boolean = tabela = "ct_rec"
        ' Str writes the amount with a period as decimal separator whatever the culture, so the
        ' SQL literal stays valid. The due date is reused as the posting date, and a bill with no
        ' permuta gets an empty id_permuta.
        Conexao.Execute("insert into " & tabela & " (id_titulo, id_parcela, " & If(rec, "id_cliente", "id_fornecedor") & ", razao_social, valor_principal," &
                        " valor_total, data_vencimento, data_lancamento, status, id_empresa, id_ccusto, id_historico_conta, descricao_historico, d_c," &
                        " id_conta_contabil, descricao_conta_contabil, lancar_balancete, id_permuta) values ('" & titulo & "', '" & parcela & "', " &
                        If(rec, "'J3C001', 'CLIENTE J3'", "'J3F001', 'FORNECEDOR J3'") & ", " & Str(total) & ", " & Str(total) & ", '" & vencimento & "', '" &
                        vencimento & "', 'Aberto', '903', 'J3CC', " & If(rec, "'J3HC', 'RECEITA J3', 'C'", "'J3HD', 'DESPESA J3', 'D'") & ", 'J3K', 'CONTA J3', 'Sim', '" & permuta & "')")
    End Sub
End Class
