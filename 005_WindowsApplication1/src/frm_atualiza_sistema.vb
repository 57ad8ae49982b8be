''' <summary>
''' Runs one-off maintenance jobs on the database, each started by its own button and sent through
''' the shared Conexao connection, with the shared sql and TB variables reused from job to job.
''' Button2 shows Panel2 only when txt_senha matches a fixed string, and Button1 asks for
''' confirmation before stamping the company id and name onto many tables at once. The
''' current-account balance repair is a three-step sequence that shares the dbg_ajuda grid: Button10
''' loads the rows, Button11 recomputes the running balances in grid order, and Button12 writes
''' every grid row back by id_interno. The other buttons fill NULLs, reset flags, delete or copy
''' values, or show a weekday number.
''' </summary>
Public Class frm_atualiza_sistema

    ''' <summary>
    ''' Escapes a value for a single-quoted SQL literal by doubling backslashes first and then
    ''' single quotes; concatenating with "" turns Nothing into an empty string. For example a'b\c
    ''' becomes a''b\\c.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As Object) As String
        Return Replace(Replace(valor & "", "\", "\\"), "'", "''")
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        vPergunta = MsgBox("Deseja realmente executar esta operação? Ela é irreversível e pode causar danos ao sistema.", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Não execute sem ter certeza.")

        ' On No the form closes without touching the database; any other answer goes on to the
        ' update.
        If vPergunta = vbNo Then
            Me.Close()
            Exit Sub
        End If

        Preencher_Dados_Empresa()
    End Sub


    Private Sub Preencher_Dados_Empresa()

        ' This update runs on every call, even when the menu fields are empty, and it sets
        ' id_empresa on every empresa row.
        sql = "update empresa set id_empresa = '001'"
        Conexao.Execute(sql)

        ' Both fields must be non-empty; if either is blank nothing below runs and only empresa
        ' has changed. Each statement has no WHERE clause and so stamps every row of its table,
        ' and the statements run one at a time, so an error partway leaves the earlier tables
        ' already changed.
        If frm_menu.TXT_ID_EMPRESA.Text <> "" And frm_menu.CMB_RAZAO_EMPRESA.Text <> "" Then

            ' The id and name are read from frm_menu again for each statement and passed through
            ' Texto_Sql, so a quote in the company name cannot end the literal.
            sql = "update comissao_variavel set id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'"
            Conexao.Execute(sql)

            sql = "update ct_rec set id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "',razao_social_empresa = '" & Texto_Sql(frm_menu.CMB_RAZAO_EMPRESA.Text) & "'"
            Conexao.Execute(sql)

            sql = "update ct_pag set id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "',razao_social_empresa = '" & Texto_Sql(frm_menu.CMB_RAZAO_EMPRESA.Text) & "'"
            Conexao.Execute(sql)

            sql = "update venda_a set id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "', razao_social_empresa = '" & Texto_Sql(frm_menu.CMB_RAZAO_EMPRESA.Text) & "'"
            Conexao.Execute(sql)

            sql = "update acompanhamento set id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "', razao_social_empresa = '" & Texto_Sql(frm_menu.CMB_RAZAO_EMPRESA.Text) & "'"
            Conexao.Execute(sql)

            sql = "update movimento_conta_corrente set id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'"
            Conexao.Execute(sql)

            sql = "update usuario set id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "', razao_social_empresa = '" & Texto_Sql(frm_menu.CMB_RAZAO_EMPRESA.Text) & "'"
            Conexao.Execute(sql)

            sql = "update atendimento set id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'"
            Conexao.Execute(sql)

            sql = "update rastreio_atendimento set id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'"
            Conexao.Execute(sql)

            sql = "update vendas_excluidas set id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "', razao_social_empresa = '" & Texto_Sql(frm_menu.CMB_RAZAO_EMPRESA.Text) & "'"
            Conexao.Execute(sql)

            sql = "update venda_b set id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "', razao_social_empresa = '" & Texto_Sql(frm_menu.CMB_RAZAO_EMPRESA.Text) & "'"
            Conexao.Execute(sql)

            sql = "update kardex set id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "', razao_social_empresa = '" & Texto_Sql(frm_menu.CMB_RAZAO_EMPRESA.Text) & "'"
            Conexao.Execute(sql)

            sql = "update custo_adicional_venda set id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "', razao_social_empresa = '" & Texto_Sql(frm_menu.CMB_RAZAO_EMPRESA.Text) & "'"
            Conexao.Execute(sql)

            sql = "update pos_venda set id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "', razao_social_empresa = '" & Texto_Sql(frm_menu.CMB_RAZAO_EMPRESA.Text) & "'"
            Conexao.Execute(sql)

            sql = "update ordem_servico set id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "', razao_social_empresa = '" & Texto_Sql(frm_menu.CMB_RAZAO_EMPRESA.Text) & "'"
            Conexao.Execute(sql)

            sql = "update perca_produto set id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "', razao_social_empresa = '" & Texto_Sql(frm_menu.CMB_RAZAO_EMPRESA.Text) & "'"
            Conexao.Execute(sql)

            sql = "update ordem_compra_a set id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'"
            Conexao.Execute(sql)

            sql = "update ordem_compra_b set id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'"
            Conexao.Execute(sql)

            sql = "update nf_compra_a set id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'"
            Conexao.Execute(sql)

            sql = "update nf_compra_b set id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'"
            Conexao.Execute(sql)

            sql = "update montagem set id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'"
            Conexao.Execute(sql)

            sql = "update ordem_compra_a set id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'"
            Conexao.Execute(sql)

            sql = "update nf_saida_a set id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'"
            Conexao.Execute(sql)

            sql = "update nf_saida_b set id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'"
            Conexao.Execute(sql)

        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Panel2 becomes visible only on an exact match with the fixed string, and any other text
        ' hides it again.
        If txt_senha.Text = "SENHA_ADMIN_AQUI" Then
            Panel2.Visible = True
        Else
            Panel2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Recomputes venda_a.produto_chegou: every sale is first reset to Nao, then each sale whose
    ''' id_venda appears in nf_compra_a is set to Sim. The reset must come first, or sales no longer
    ''' linked to a purchase note would keep Sim.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        sql = "update venda_a set produto_chegou = 'Nao'"
        Conexao.Execute(sql)

        ' With vPesquisa0 empty, the query keeps rows whose id_venda is not an empty string; rows
        ' where it is NULL also fail the <> test in SQL and are left out.
        vPesquisa0 = ""

        TB = New ADODB.Recordset

        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from nf_compra_a where id_venda <> '" & vPesquisa0 & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' A client-side cursor gives a real RecordCount, so the loop is skipped when no purchase
        ' note carries an id_venda.
        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            Do While Not TB.EOF

                ' A sale linked by several purchase notes gets the same update once per note,
                ' which still leaves it at Sim.
                If TB.Fields("id_venda").Value <> "" Then

                    sql = "update venda_a set produto_chegou = 'Sim' where id_venda = '" & Texto_Sql(TB.Fields("id_venda").Value) & "'"
                    Conexao.Execute(sql)

                End If

                TB.MoveNext()

            Loop

        End If

        TB.Close()

        MsgBox("Termino processo.")

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' Only NULL amounts become '0'; rows that already hold a value are untouched.
        sql = "UPDATE venda_b SET valor_promob = '0' WHERE(valor_promob Is NULL)"
        Conexao.Execute(sql)

        sql = "UPDATE venda_b SET valor_revisado = '0' WHERE(valor_revisado Is NULL)"
        Conexao.Execute(sql)

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        ' Rows with no ligar_em date get the fixed date; existing dates stay as they are.
        sql = "UPDATE atendimento SET ligar_em = '2000/01/01' WHERE(ligar_em Is NULL)"
        Conexao.Execute(sql)

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        ' Removes every venda_a row with this one id_orcamento and nothing else.
        Conexao.Execute("Delete from venda_a where id_orcamento = '000004091'")

    End Sub

    ''' <summary>
    ''' Copies each payment condition's coeficiente_cp onto every venda_a row with the same id_cp;
    ''' conditions with no matching sale change nothing.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        TB = New ADODB.Recordset

        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from condicao_pagamento", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            Do While Not TB.EOF

                ' The comma is swapped for a dot before quoting, so a stored 1,05 is written as
                ' 1.05.
                sql = "update venda_a set coeficiente_cp = '" & Texto_Sql(Replace(TB.Fields("coeficiente_cp").Value, ",", ".")) & "' where id_cp = '" & Texto_Sql(TB.Fields("id_cp").Value) & "'"
                Conexao.Execute(sql)

                TB.MoveNext()

            Loop

        End If

        TB.Close()

        MsgBox("Fim de processo.")

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        ' Clears the flag on every supplier row, with no filter.
        sql = "update fornecedor set carregar_no_conta_corrente = 'Nao'"
        Conexao.Execute(sql)

    End Sub

    ''' <summary>
    ''' Chains balances down the grid: each row's opening balance is the previous row's closing
    ''' balance, and closing = opening - debit + credit. Example: opening 1000, debit 100 and credit
    ''' 50 give 950, which becomes the next row's opening.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click


        Dim debito, credito, anterior_com_debito_credito, anterior As Double

        ' The string is converted to Double using the current culture, so the comma is read as the
        ' decimal separator only where the culture uses one.
        anterior = "-13750,69"

        For i As Integer = 0 To (dbg_ajuda.RowCount - 1)

            ' Column 0 is overwritten on every row, so the saldo_anterior values loaded by
            ' Button10 are replaced; only the first row gets the starting value.
            dbg_ajuda.Rows(i).Cells(0).Value = anterior

            ' A DBNull cell would fail the conversion to Double, which is why Button10 first turns
            ' NULL amounts into '0'.
            debito = dbg_ajuda.Rows(i).Cells(1).Value
            credito = dbg_ajuda.Rows(i).Cells(2).Value

            dbg_ajuda.Rows(i).Cells(3).Value = anterior - debito + credito

            anterior = dbg_ajuda.Rows(i).Cells(3).Value

        Next

    End Sub

    ''' <summary>
    ''' Loads one account's movements into dbg_ajuda for Button11 to recompute and Button12 to save;
    ''' NULL debit and credit amounts are set to '0' first so every loaded row carries numbers.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click


        sql = "UPDATE movimento_conta_corrente SET valor_debito = '0' WHERE(valor_debito Is NULL)"
        Conexao.Execute(sql)

        sql = "UPDATE movimento_conta_corrente SET valor_credito = '0' WHERE(valor_credito Is NULL)"
        Conexao.Execute(sql)

        TB = New ADODB.Recordset

        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Button11 chains balances in grid order, so the rows come by date and then by the order
        ' they were entered, as in frm_cad_movimento_cc_ferramenta.
        TB.Open("Select * from movimento_conta_corrente where id_conta_corrente = '130003597' order by data_lancamento, id_interno", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' When the query returns no rows the grid is not cleared and keeps what it showed before.
        If TB.RecordCount > 0 Then

            ' The grid is cleared first, so each click shows one copy of the rows.
            dbg_ajuda.Rows.Clear()
            Do While Not TB.EOF
                Dim linha As New DataGridViewRow

                ' Errors are ignored from here to the end of the sub, so a field that fails to
                ' load leaves its cell unset and the row is still added.
                On Error Resume Next
                linha.CreateCells(dbg_ajuda)
                linha.Cells(0).Value = TB.Fields("saldo_anterior").Value
                linha.Cells(1).Value = TB.Fields("valor_debito").Value
                linha.Cells(2).Value = TB.Fields("valor_credito").Value
                linha.Cells(3).Value = TB.Fields("saldo_atual").Value
                ' Column 4 holds the key that Button12 uses to write each row back.
                linha.Cells(4).Value = TB.Fields("id_interno").Value
                dbg_ajuda.Rows.Add(linha)

                TB.MoveNext()

            Loop

        End If

        TB.Close()
    End Sub

    ''' <summary>
    ''' Writes every grid row back to movimento_conta_corrente, matching on column 4, with commas
    ''' turned into dots so an amount shown as 1,5 is stored as 1.5. Run it after Button11, or the
    ''' saved balances are the ones Button10 loaded.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click


        For i As Integer = 0 To (dbg_ajuda.RowCount - 1)


            ' Each row becomes its own UPDATE; a row whose id_interno matches no record changes
            ' nothing.
            sql = "update movimento_conta_corrente set saldo_anterior = '" & Texto_Sql(Replace(dbg_ajuda.Rows(i).Cells(0).Value, ",", ".")) & "', " _
                & "valor_debito = '" & Texto_Sql(Replace(dbg_ajuda.Rows(i).Cells(1).Value, ",", ".")) & "', " _
                & "valor_credito = '" & Texto_Sql(Replace(dbg_ajuda.Rows(i).Cells(2).Value, ",", ".")) & "', " _
                & "saldo_atual = '" & Texto_Sql(Replace(dbg_ajuda.Rows(i).Cells(3).Value, ",", ".")) & "' where id_interno = '" & Texto_Sql(dbg_ajuda.Rows(i).Cells(4).Value) & "'"
            Conexao.Execute(sql)

        Next

    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click

        Dim data As Date

        ' The string becomes a Date through the current culture, so this day-first form is read as
        ' intended only where the culture puts the day first.
        data = "27/07/2015"

        Dim dia As Integer

        ' DayOfWeek counts from 0 for Sunday to 6 for Saturday, and that number is what the
        ' message shows.
        dia = data.DayOfWeek

        MsgBox(dia)


    End Sub

    ''' <summary>
    ''' Same weekday check as Button13, with another date; Button15 to Button19 repeat it again.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click

        Dim data As Date

        data = "14/07/2015"

        Dim dia As Integer

        dia = data.DayOfWeek

        MsgBox(dia)
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click


        Dim data As Date

        data = "29/07/2015"

        Dim dia As Integer

        dia = data.DayOfWeek

        MsgBox(dia)
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click


        Dim data As Date

        data = "02/07/2015"

        Dim dia As Integer

        dia = data.DayOfWeek

        MsgBox(dia)
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click


        Dim data As Date

        data = "24/07/2015"

        Dim dia As Integer

        dia = data.DayOfWeek

        MsgBox(dia)
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click


        Dim data As Date

        data = "04/07/2015"

        Dim dia As Integer

        dia = data.DayOfWeek

        MsgBox(dia)
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click


        Dim data As Date

        data = "26/07/2015"

        Dim dia As Integer

        dia = data.DayOfWeek

        MsgBox(dia)
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        ' Rows with a NULL romaneio get a single space; rows that already hold any value, even an
        ' empty string, are untouched.
        Conexao.Execute("update ped_romaneio set romaneio = ' ' where(romaneio is null)")

    End Sub
End Class
