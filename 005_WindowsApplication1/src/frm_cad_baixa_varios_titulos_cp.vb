''' <summary>
''' A Windows form for paying several payable bills from one grid. A search lists open `ct_pag` rows
''' by due-date range and supplier-id range. Clicking the action column of a row marks that bill
''' paid, and if a current account is chosen, it posts a debit to that account and lowers its
''' balance. With `chk_exportar` checked, the click instead opens the bill in `frm_cad_ct_pagar`.
''' Every database read goes through the shared recordset `TB`, which each routine opens and closes
''' again before it returns. The current account picked in the combo, and its holder name in
''' `lbl_titular_conta`, feed the debit posting.
''' </summary>
Public Class frm_cad_baixa_varios_titulos_cp
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds text for quoted SQL literals by doubling backslashes and single quotes, so
    ''' `O'Brien\x` becomes `O''Brien\\x`; Nothing or DBNull gives an empty string.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then
            Return ""
        End If
        Return Replace(Replace(CStr(valor), "\", "\\"), "'", "''")
    End Function

    Private Sub txt_cliente_inicial_LostFocus(sender As Object, e As EventArgs) Handles txt_cliente_inicial.LostFocus
        If txt_cliente_inicial.Text <> "" Then
            ' Left-pads the id to six digits, for example "42" becomes "000042", to match the
            ' "000000"/"999999" defaults; text of six or more characters is unchanged.
            txt_cliente_inicial.Text = txt_cliente_inicial.Text.PadLeft(6, "0")
        End If

    End Sub

    Private Sub txt_cliente_final_LostFocus(sender As Object, e As EventArgs) Handles txt_cliente_final.LostFocus
        If txt_cliente_final.Text <> "" Then
            txt_cliente_final.Text = txt_cliente_final.Text.PadLeft(6, "0")
        End If

    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        ' When the active connection name is "obp", `End` stops the whole application and no
        ' search runs.
        If vConexao_Ativa = "obp" Then
            End
        End If
        Rotina_Pesquisar()
    End Sub
    Private Sub Rotina_Pesquisar()
        ' Empty bounds are written back into the boxes, so after a search the user sees the full
        ' range that was used.
        If txt_cliente_inicial.Text = "" Then
            txt_cliente_inicial.Text = "000000"
        End If

        If txt_cliente_final.Text = "" Then
            txt_cliente_final.Text = "999999"
        End If

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Both date bounds and both supplier bounds are inclusive, and only bills whose status is
        ' 'Aberto' are listed.
        TB.Open("Select * from ct_pag where data_vencimento >= '" & Format(dt_data_inicial.Value, "yyyy-MM-dd") & "' and data_vencimento <= '" & Format(dt_data_final.Value, "yyyy-MM-dd") & "' and id_fornecedor >= '" & Texto_Sql(txt_cliente_inicial.Text) & "' and id_fornecedor <= '" & Texto_Sql(txt_cliente_final.Text) & "' and status = 'Aberto'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' When nothing matches, the grid is cleared and stays empty.
        dbg_cp.Rows.Clear()
        If TB.RecordCount > 0 Then
            Dim lin As DataGridViewRow
            Do While Not TB.EOF = True
                lin = New DataGridViewRow
                lin.CreateCells(dbg_cp)

                ' Cell 7 stays empty; it is the action column that `dbg_cp_CellContentClick`
                ' reacts to, and cell 8 keeps the company id needed to identify the bill.
                lin.Cells(0).Value = TB.Fields("id_titulo").Value
                lin.Cells(1).Value = TB.Fields("id_parcela").Value
                lin.Cells(2).Value = TB.Fields("id_fornecedor").Value
                lin.Cells(3).Value = TB.Fields("razao_social").Value
                ' The amount is stored as formatted text, for example 1234.5 becomes "1234.50" in
                ' the current locale; the payment routine later reads it back as the debit amount.
                lin.Cells(4).Value = Format(TB.Fields("valor_total").Value, "####0.00")
                lin.Cells(5).Value = Format(TB.Fields("data_vencimento").Value, "dd/MM/yyyy")
                lin.Cells(6).Value = TB.Fields("status").Value
                lin.Cells(8).Value = TB.Fields("id_empresa").Value
                dbg_cp.Rows.Add(lin)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub

    Private Sub frm_cad_baixa_varios_titulos_cp_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F4 searches, F5 clears the filters and Escape closes the form.
        If e.KeyCode = Keys.F4 Then
            Call Rotina_Pesquisar()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_baixa_varios_titulos_cp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is swallowed and sent on as Tab, so Enter moves focus to the next control.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_baixa_varios_titulos_cp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.StartPosition = FormStartPosition.CenterScreen
        dbg_cp.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        'tamanho fixo da coluna
        dbg_cp.Columns(0).Width = 80
        dbg_cp.Columns(1).Width = 50
        dbg_cp.Columns(2).Width = 60
        dbg_cp.Columns(3).Width = 260
        dbg_cp.Columns(4).Width = 80
        dbg_cp.Columns(5).Width = 100
        dbg_cp.Columns(6).Width = 60
        dbg_cp.Columns(7).Width = 60
        dbg_cp.Columns(8).Width = 90
    
        ' The account list is filled once, when the form loads.
        Call Carregar_Conta_Corrente()
    End Sub


    Private Sub Carregar_Conta_Corrente()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from conta_corrente order by id_conta", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' A blank first entry lets the user choose no account, which makes a payment skip the
            ' debit posting; it is added only when at least one account exists.
            cmb_conta_corrente.Items.Add("")
            Do While Not TB.EOF = True
                cmb_conta_corrente.Items.Add(TB.Fields("id_conta").Value)

                TB.MoveNext()
            Loop

        End If
        TB.Close()
    End Sub

    Private Sub dbg_cp_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_cp.CellClick


    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar()
    End Sub

    Private Sub Rotina_Limpar()
        ' The dates are kept; the next search fills the emptied supplier bounds with their
        ' defaults again.
        txt_cliente_inicial.Text = ""
        txt_cliente_final.Text = ""
        dt_data_inicial.Focus()
        dbg_cp.Rows.Clear()
    End Sub

    Private Sub bt_fornecedor_inicial_Click(sender As Object, e As EventArgs) Handles bt_fornecedor_inicial.Click
        ' Both supplier buttons open the same supplier search as a child of the main menu window.
        frm_pesq_forn.MdiParent = frm_menu
        frm_pesq_forn.Show()
    End Sub

    Private Sub bt_fornecedor_final_Click(sender As Object, e As EventArgs) Handles bt_fornecedor_final.Click
        frm_pesq_forn.MdiParent = frm_menu
        frm_pesq_forn.Show()
    End Sub

    Private Sub dbg_cp_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_cp.CellContentClick
        If chk_exportar.Checked = False Then
            ' In payment mode, only clicks in column 7 act; clicks in any other column do nothing.
            If e.ColumnIndex <> 7 Then Exit Sub
            vPesquisa0 = dbg_cp.CurrentRow.Cells(0).Value
            vPesquisa1 = dbg_cp.CurrentRow.Cells(1).Value
            vPesquisa2 = dbg_cp.CurrentRow.Cells(2).Value
            vPesquisa3 = dbg_cp.CurrentRow.Cells(8).Value

            ' The debit amount comes from the grid's formatted text in column 4, not from the
            ' database.
            Dim vSaldo As Double = dbg_cp.CurrentRow.Cells(4).Value

            ' The bill is keyed on title, installment, supplier and company, and it is marked paid
            ' before any account posting; that status stays even if the posting below is skipped.
            sql = "update ct_pag set status = 'Pago', data_pagamento = '" & Format(dt_data_pagamento.Value, "yyyy-MM-dd") & "' where id_titulo = '" & Texto_Sql(vPesquisa0) & "' and id_parcela = '" & Texto_Sql(vPesquisa1) & "' and id_fornecedor = '" & Texto_Sql(vPesquisa2) & "' and id_empresa = '" & Texto_Sql(vPesquisa3) & "'"
            Conexao.Execute(sql)

            '---GRAVAR MOVIMENTO DE DÉBITO NA CONTA CORRENTE---
            If cmb_conta_corrente.Text <> "" Then
                '--PESQUISAR SALDO DA CONTA CORRENTE---
                Dim vSaldo_atual As Double
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from conta_corrente where id_conta = '" & Texto_Sql(cmb_conta_corrente.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    ' Formatting to two decimals and converting back rounds the balance, for
                    ' example 1000.456 becomes 1000.46.
                    vSaldo_atual = Format(TB.Fields("saldo").Value, "###0.00")
                    vPesquisa0 = dbg_cp.CurrentRow.Cells(0).Value
                    vPesquisa1 = dbg_cp.CurrentRow.Cells(1).Value
                    vPesquisa2 = dbg_cp.CurrentRow.Cells(2).Value

                    Dim vsaldo_final As Double
                    TBPesq = New ADODB.Recordset
                    TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    ' This lookup matches on title, installment, supplier and company.
                    TBPesq.Open("Select * from ct_pag where id_titulo = '" & Texto_Sql(vPesquisa0) & "' and id_parcela = '" & Texto_Sql(vPesquisa1) & "' and id_fornecedor = '" & Texto_Sql(vPesquisa2) & "' and id_empresa = '" & Texto_Sql(vPesquisa3) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBPesq.RecordCount > 0 Then
                        TBPesq.MoveFirst()
                        ' A debit is posted only when the bill has both a history code and an
                        ' accounting-account code; otherwise the account is left untouched.
                        If Convert.ToString(TBPesq.Fields("id_historico_conta").Value) <> "" And Convert.ToString(TBPesq.Fields("id_conta_contabil").Value) <> "" Then
                            '---CALCULAR O SALDO FINAL DA CONTA CORRENTE---
                            vsaldo_final = vSaldo_atual - TBPesq.Fields("valor_total").Value
                            ' Decimal commas are replaced with dots so the amounts reach SQL as,
                            ' for example, "750.5" and not "750,5". The cheque number is blank,
                            ' the credit is "0" and the cheque-cleared flag is "Nao".
                            Conexao.Execute("insert into movimento_conta_corrente(data_lancamento,id_conta_corrente,saldo_anterior,data_ultimo_saldo,valor_debito,vencimento_cheque,id_historico_conta,descricao_historico_conta,d_c,id_conta_contabil,descricao_conta_contabil,complemento,saldo_atual,numero_cheque, valor_credito,id_parcela,id_fornecedor,cheque_compensado,nome_titular,somar_balancete,id_ccusto,tipo_despesa,id_empresa) value ('" & Format(Me.dt_data_pagamento.Value, "yyyy/MM/dd") & "', '" & Texto_Sql(cmb_conta_corrente.Text) & "','" & Replace(vSaldo_atual, ",", ".") & "', '" & Format(Me.dt_data_pagamento.Value, "yyyy/MM/dd") & "', '" & Replace(vSaldo, ",", ".") & "','" & Format(Me.dt_data_pagamento.Value, "yyyy/MM/dd") & "','" & Texto_Sql(TBPesq.Fields("id_historico_conta").Value) & "', '" & Texto_Sql(TBPesq.Fields("descricao_historico").Value) & "','" & Texto_Sql(TBPesq.Fields("d_c").Value) & "', " & "'" & Texto_Sql(TBPesq.Fields("id_conta_contabil").Value) & "','" & Texto_Sql(TBPesq.Fields("descricao_conta_contabil").Value) & "','" & Texto_Sql(TBPesq.Fields("observacao").Value) & "', '" & Replace(vsaldo_final, ",", ".") & "','" & "" & "','" & "0" & "','" & Texto_Sql(vPesquisa1) & "','" & Texto_Sql(vPesquisa2) & "', " & "'" & "Nao" & "','" & Texto_Sql(lbl_titular_conta.Text) & "','" & Texto_Sql(TBPesq.Fields("lancar_balancete").Value) & "','" & Texto_Sql(TBPesq.Fields("id_ccusto").Value) & "','" & Texto_Sql(TBPesq.Fields("tipo_despesa").Value) & "','" & Texto_Sql(TBPesq.Fields("id_empresa").Value) & "')")
                            '---DEBITAR NA CONTA CORRENTE---
                            Conexao.Execute("update conta_corrente set saldo = '" & Replace(vsaldo_final, ",", ".") & "' where id_conta = '" & Texto_Sql(cmb_conta_corrente.Text) & "'")
                        End If
                    End If
                    TBPesq.Close()

                Else
                    ' If the account is not found, nothing is posted, but the bill is already
                    ' marked paid.
                    MsgBox("Conta corrente não encontrada. Verifique.", MsgBoxStyle.Information, "Informação.")
                End If
                TB.Close()
            End If
            ' Re-running the search removes the paid row, also when it was the last open bill in
            ' range.
            Call Rotina_Pesquisar()
        Else
            ' In the other mode, the same four keys are copied and the bill's edit form is opened.
            ' The company id goes to the main menu's company box, not to the edit form.
            vPesquisa0 = dbg_cp.CurrentRow.Cells(0).Value
            vPesquisa1 = dbg_cp.CurrentRow.Cells(1).Value
            vPesquisa2 = dbg_cp.CurrentRow.Cells(2).Value
            vPesquisa3 = dbg_cp.CurrentRow.Cells(8).Value

            frm_cad_ct_pagar.Show()
            frm_cad_ct_pagar.txt_id_titulo.Text = vPesquisa0
            frm_cad_ct_pagar.txt_id_parcela.Text = vPesquisa1
            frm_cad_ct_pagar.txt_id_fornecedor.Text = vPesquisa2
            frm_menu.TXT_ID_EMPRESA.Text = vPesquisa3

            frm_cad_ct_pagar.txt_id_fornecedor.Focus()
        End If
    End Sub

    Private Sub cmb_conta_corrente_LostFocus(sender As Object, e As EventArgs) Handles cmb_conta_corrente.LostFocus
        ' An empty combo is accepted, and it means no account posting will happen.
        If cmb_conta_corrente.Text = "" Then Exit Sub
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from conta_corrente where id_conta = '" & Texto_Sql(cmb_conta_corrente.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            ' The holder name shown here is the value saved as `nome_titular` in the debit
            ' posting.
            lbl_titular_conta.Text = TB.Fields("nome_titular").Value
        Else
            MsgBox("Conta não existe.", MsgBoxStyle.Information, "Informação.")
            ' An unknown account is cleared and focus returns to the combo, so a non-existent id
            ' is not left selected.
            cmb_conta_corrente.Text = ""
            cmb_conta_corrente.Focus()
        End If
        TB.Close()

    End Sub

    Private Sub cmb_conta_corrente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_conta_corrente.SelectedIndexChanged

    End Sub
End Class
