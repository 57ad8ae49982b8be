' Records a debit or credit movement on a checking account and keeps the account balance and any
' linked payable or receivable in step. On load the form fills its combo boxes from the account,
' history, ledger-account and cost-centre tables. As the user leaves each field, a LostFocus
' handler looks the typed text up and copies the matching IDs, holder, balance and debit/credit
' flag into labels and text boxes. Typing a title, an installment and optionally a supplier
' pre-fills the movement from ct_pag or ct_rec. Saving, by button or F2, re-reads the account,
' checks the required fields, inserts a movement row, overwrites the account balance and marks the
' linked title as paid, then clears the form; typed text is embedded in every query through
' TextoSql.
Imports ADODB
Public Class frm_cad_movimento_cc

    ''' <summary>
    ''' Prepares text for embedding between single quotes in the SQL strings built below. Each
    ''' backslash is doubled first, then each single quote, so O'Neil becomes O''Neil and a\b
    ''' becomes a\\b.
    ''' </summary>
    Private Function TextoSql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub
    ''' <summary>
    ''' Resets every input and lookup result to its empty state. The money fields get 0,00, written
    ''' with a comma decimal separator, which is the form the Replace calls in Rotina_Salvar turn
    ''' into dots. Setting Text to empty leaves the items already loaded into the combos in place,
    ''' and the date pickers are not touched.
    ''' </summary>
    Private Sub Rotina_Limpar()
        cmb_conta_corrente.Text = ""
        lbl_titular.Text = ""
        txt_saldo.Text = "0,00"
        txt_valor_movimento.Text = "0,00"
        txt_id_titulo.Text = ""
        txt_id_parcela.Text = ""
        txt_id_fornecedor.Text = ""
        txt_id_historico.Text = ""
        cmb_historico.Text = ""
        lbl_dc.Text = ""
        txt_id_conta_contabil.Text = ""
        cmb_conta_contabil.Text = ""
        txt_complemento.Text = ""
        lbl_lancar_balancete.Text = ""
        lbl_banco.Text = ""
        txt_id_ccusto.Text = ""
        cmb_descricao_ccusto.Text = ""
        cmb_tipo_despesa.Text = ""
    End Sub

    ''' <summary>
    ''' Form-level shortcuts that mirror the buttons: F2 saves, F5 clears and Escape closes.
    ''' </summary>
    Private Sub frm_cad_movimento_cc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_movimento_cc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is swallowed and replaced by a Tab, so Enter moves to the next field and fires
        ' that field's LostFocus lookup just as Tab would.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Clears first, then loads the four lookup lists. Each loader appends items without clearing
    ''' the combo, so they are called only from this handler.
    ''' </summary>
    Private Sub frm_cad_movimento_cc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Rotina_Limpar()
        Carregar_Conta_Corrente()
        Carregar_Historico_Conta()
        Carregar_Conta_Contabil()
        Carregar_Centro_Custo()
    End Sub
    ''' <summary>
    ''' Fills the cost-centre combo with a blank first entry followed by every description in
    ''' alphabetical order. Unlike the other loaders, an empty table raises a warning, since a save
    ''' cannot pass without a cost-centre ID.
    ''' </summary>
    Private Sub Carregar_Centro_Custo()
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from centro_custo order by descricao_ccusto", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_descricao_ccusto.Items.Add("")
            Do While Not TB.EOF
                cmb_descricao_ccusto.Items.Add(TB.Fields("descricao_ccusto").Value)
                TB.MoveNext()
            Loop
        Else
            MsgBox("Não existe centro de custo cadastrado. Cadastre um.", MsgBoxStyle.Critical, "Aviso.")
        End If
        TB.Close()
    End Sub
    ''' <summary>
    ''' Lists account IDs rather than names, because cmb_conta_corrente_LostFocus looks the typed
    ''' text up by id_conta. An empty table leaves the combo empty without a message.
    ''' </summary>
    Private Sub Carregar_Conta_Corrente()
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from conta_corrente order by id_conta", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_conta_corrente.Items.Add("")
            Do While Not TB.EOF
                cmb_conta_corrente.Items.Add(TB.Fields("id_conta").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    ''' <summary>
    ''' Only descriptions are listed; the matching ID and D/C flag are resolved later by
    ''' cmb_historico_LostFocus.
    ''' </summary>
    Private Sub Carregar_Historico_Conta()
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from historico_conta order by descricao_historico", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_historico.Items.Add("")
            Do While Not TB.EOF
                cmb_historico.Items.Add(TB.Fields("descricao_historico").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    ''' <summary>
    ''' Only descriptions are listed; cmb_conta_contabil_LostFocus resolves the chosen one to its
    ''' ID, balance-sheet flag and expense type.
    ''' </summary>
    Private Sub Carregar_Conta_Contabil()
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from conta_contabil order by descricao_conta_contabil", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_conta_contabil.Items.Add("")
            Do While Not TB.EOF
                cmb_conta_contabil.Items.Add(TB.Fields("descricao_conta_contabil").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Resolves the typed account ID into holder, bank and current balance. Rotina_Salvar also
    ''' calls this handler directly, so the balance used for the new saldo is the one in the table
    ''' at save time, not at entry time.
    ''' </summary>
    Private Sub cmb_conta_corrente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_conta_corrente.LostFocus
        ' An empty entry skips the lookup and leaves the previous holder and balance in place.
        If cmb_conta_corrente.Text <> "" Then
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from conta_corrente where id_conta = '" & TextoSql(cmb_conta_corrente.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                lbl_titular.Text = TB.Fields("nome_titular").Value
                lbl_banco.Text = TB.Fields("descricao_banco").Value
                txt_saldo.Text = Format(TB.Fields("saldo").Value, "###0.00")
            Else
                ' Not found clears holder, bank and balance; the empty holder is what later makes
                ' Rotina_Salvar refuse to save.
                lbl_titular.Text = ""
                lbl_banco.Text = ""
                txt_saldo.Text = "0,00"
                MsgBox("Conta corrente não encontrada. Verifique.", MsgBoxStyle.Information, "Informação.")
                cmb_conta_corrente.Focus()
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Maps the chosen description to its ID and its D or C flag; that flag picks the debit or the
    ''' credit branch in Rotina_Salvar. If descriptions repeat, the first returned row is used.
    ''' </summary>
    Private Sub cmb_historico_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_historico.LostFocus
        If cmb_historico.Text <> "" Then
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from historico_conta where descricao_historico = '" & TextoSql(cmb_historico.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_id_historico.Text = TB.Fields("id_historico_conta").Value
                lbl_dc.Text = TB.Fields("d_c").Value
            Else
                ' An unknown description clears the ID, which keeps the save from passing its
                ' required-field check.
                txt_id_historico.Text = ""
                lbl_dc.Text = ""
                MsgBox("Histórico de conta não encontrado. Verifique.", MsgBoxStyle.Information, "Informação.")
                cmb_historico.Focus()
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Looks up the ledger account by description and copies its ID, balance-sheet flag and expense
    ''' type.
    ''' </summary>
    Private Sub cmb_conta_contabil_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_conta_contabil.LostFocus
        If cmb_conta_contabil.Text <> "" Then
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from conta_contabil where descricao_conta_contabil = '" & TextoSql(cmb_conta_contabil.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' The three targets are cleared before the reads so that, with On Error Resume
                ' Next in force for the rest of the handler, a field whose read or assignment
                ' fails, such as a Null value, stays empty instead of keeping the previous
                ' account's value.
                txt_id_conta_contabil.Text = ""
                lbl_lancar_balancete.Text = ""
                cmb_tipo_despesa.Text = ""
                On Error Resume Next
                txt_id_conta_contabil.Text = TB.Fields("id_conta_contabil").Value
                lbl_lancar_balancete.Text = TB.Fields("somar_balancete").Value
                cmb_tipo_despesa.Text = TB.Fields("tipo_despesa").Value
            Else
                ' Not found only warns and returns focus, leaving the ID and flags from any
                ' earlier lookup untouched.
                MsgBox("Conta contábil não encontrada. Verifique.", MsgBoxStyle.Information, "Informação")
                cmb_conta_contabil.Focus()
            End If
            TB.Close()
        End If
    End Sub

    Private Sub txt_complemento_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_complemento.LostFocus
        Preencher_Complemento()
    End Sub

    ''' <summary>
    ''' Builds a default complement as history text, a dash and ledger-account text, only when the
    ''' user left it blank and both IDs were resolved; typed text is never overwritten.
    ''' </summary>
    Private Sub Preencher_Complemento()
        If txt_complemento.Text = "" Then
            If txt_id_historico.Text <> "" And txt_id_conta_contabil.Text <> "" Then
                txt_complemento.Text = cmb_historico.Text & " - " & cmb_conta_contabil.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each keystroke is passed through SoNumeros; a result of 0 marks the key as handled, so it
    ''' never reaches the box.
    ''' </summary>
    Private Sub txt_valor_movimento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_movimento.KeyPress
        Dim codigo As Short
        codigo = Asc(e.KeyChar)
        codigo = SoNumeros(codigo)
        If codigo = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Normalises the amount to two decimals: the text is converted to Double with the current
    ''' culture and written back, so 1250,5 becomes 1250,50 under a comma-decimal culture. An empty
    ''' box is reset to 0,00, which still fails the greater-than-zero test in Rotina_Salvar.
    ''' </summary>
    Private Sub txt_valor_movimento_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor_movimento.LostFocus
        If txt_valor_movimento.Text <> "" Then
            Dim valor As Double
            valor = txt_valor_movimento.Text
            txt_valor_movimento.Text = valor.ToString("#0.00")
        Else
            txt_valor_movimento.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' Same SoNumeros key filter as the amount field.
    ''' </summary>
    Private Sub txt_id_titulo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_id_titulo.KeyPress
        Dim codigo As Short
        codigo = Asc(e.KeyChar)
        codigo = SoNumeros(codigo)
        If codigo = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Pads the title number to nine digits, so 123 becomes 000000123, the form used when it is
    ''' matched against ct_pag and ct_rec and stored as numero_cheque.
    ''' </summary>
    Private Sub txt_id_titulo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_titulo.LostFocus
        If txt_id_titulo.Text <> "" Then
            txt_id_titulo.Text = txt_id_titulo.Text.PadLeft(9, CType("0", Char))
        End If
    End Sub

    Private Sub txt_id_titulo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_id_titulo.TextChanged

    End Sub

    ''' <summary>
    ''' Same SoNumeros key filter as the amount field.
    ''' </summary>
    Private Sub txt_id_fornecedor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_id_fornecedor.KeyPress
        Dim codigo As Short
        codigo = Asc(e.KeyChar)
        codigo = SoNumeros(codigo)
        If codigo = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Pads the supplier code to six digits, so 42 becomes 000042, then uses title, installment and
    ''' supplier to pre-fill the movement. A supplier code means a payable: the matching ct_pag row
    ''' supplies history, amount, D/C flag, ledger account, expense type and cost centre. An empty
    ''' supplier with title and installment filled means a receivable in ct_rec instead. Both paths
    ''' compare the title and installment as typed, so they match only after their own LostFocus
    ''' handlers have padded them.
    ''' </summary>
    Private Sub txt_id_fornecedor_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_fornecedor.LostFocus
        If txt_id_fornecedor.Text <> "" Then
            txt_id_fornecedor.Text = txt_id_fornecedor.Text.PadLeft(6, CType("0", Char))
            If txt_id_titulo.Text <> "" And txt_id_parcela.Text <> "" And txt_id_fornecedor.Text <> "" Then
                TB = New Recordset
                TB.CursorLocation = CursorLocationEnum.adUseClient
                TB.Open("Select * from ct_pag where id_titulo = '" & TextoSql(txt_id_titulo.Text) & "' and id_parcela = '" & TextoSql(txt_id_parcela.Text) & "' and id_fornecedor = '" & TextoSql(txt_id_fornecedor.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                ' A match is announced with its principal value before the fields are overwritten;
                ' no match leaves the form as typed, with no message.
                If TB.RecordCount > 0 Then
                    MsgBox("Titulo de numero: " & txt_id_titulo.Text & " parcela: " & txt_id_parcela.Text & " Fornecedor: " & txt_id_fornecedor.Text & " Valor do título R$. " & Format(TB.Fields("valor_principal").Value, "##0.00") & ".", MsgBoxStyle.Information, "Informação.")
                    txt_id_historico.Text = TB.Fields("id_historico_conta").Value
                    cmb_historico.Text = TB.Fields("descricao_historico").Value
                    txt_valor_movimento.Text = Format(TB.Fields("valor_principal").Value, "#0.00")
                    lbl_dc.Text = TB.Fields("d_c").Value
                    txt_id_conta_contabil.Text = TB.Fields("id_conta_contabil").Value
                    cmb_conta_contabil.Text = TB.Fields("descricao_conta_contabil").Value
                    cmb_tipo_despesa.Text = TB.Fields("tipo_despesa").Value
                    txt_id_ccusto.Text = TB.Fields("id_ccusto").Value
                    ' The cost-centre description is fetched by ID from centro_custo; a blank
                    ' description leaves the combo text unchanged.
                    TBPesq = New Recordset
                    TBPesq.CursorLocation = CursorLocationEnum.adUseClient
                    TBPesq.Open("Select * from centro_custo where id_ccusto = '" & TextoSql(txt_id_ccusto.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    If TBPesq.RecordCount > 0 Then
                        TBPesq.MoveFirst()
                        If TBPesq.Fields("descricao_ccusto").Value <> "" Then
                            cmb_descricao_ccusto.Text = TBPesq.Fields("descricao_ccusto").Value
                        End If
                    End If
                    TBPesq.Close()
                    ' Focus jumps to the complement, past the fields just filled.
                    txt_complemento.Focus()
                End If
                TB.Close()
            End If
        Else
            ' Receivable path: the amount comes from valor_total rather than valor_principal.
            If txt_id_titulo.Text <> "" And txt_id_parcela.Text <> "" And txt_id_fornecedor.Text = "" Then
                TB = New Recordset
                TB.CursorLocation = CursorLocationEnum.adUseClient
                TB.Open("Select * from ct_rec where id_titulo = '" & TextoSql(txt_id_titulo.Text) & "' and id_parcela = '" & TextoSql(txt_id_parcela.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    txt_valor_movimento.Text = Format(TB.Fields("valor_total").Value, "#0.00")
                    txt_id_historico.Text = TB.Fields("id_historico_conta").Value
                    cmb_historico.Text = TB.Fields("descricao_historico").Value
                    lbl_dc.Text = TB.Fields("d_c").Value
                    txt_id_conta_contabil.Text = TB.Fields("id_conta_contabil").Value
                    cmb_conta_contabil.Text = TB.Fields("descricao_conta_contabil").Value
                    cmb_tipo_despesa.Text = TB.Fields("tipo_despesa").Value
                    ' The balance-sheet flag is read from the ledger account and copied only when
                    ' it is exactly Sim or Nao; any other value leaves the label as it was.
                    TBPesq = New Recordset
                    TBPesq.CursorLocation = CursorLocationEnum.adUseClient
                    TBPesq.Open("Select * from conta_contabil where id_conta_contabil = '" & TextoSql(txt_id_conta_contabil.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    If TBPesq.RecordCount > 0 Then
                        TBPesq.MoveFirst()
                        If TBPesq.Fields("somar_balancete").Value = "Sim" Or TBPesq.Fields("somar_balancete").Value = "Nao" Then
                            lbl_lancar_balancete.Text = TBPesq.Fields("somar_balancete").Value
                        End If
                    End If
                    TBPesq.Close()
                    txt_id_ccusto.Text = TB.Fields("id_ccusto").Value
                    ' Same cost-centre description lookup as the payable path.
                    TBPesq = New Recordset
                    TBPesq.CursorLocation = CursorLocationEnum.adUseClient
                    TBPesq.Open("Select * from centro_custo where id_ccusto = '" & TextoSql(txt_id_ccusto.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    If TBPesq.RecordCount > 0 Then
                        TBPesq.MoveFirst()
                        If TBPesq.Fields("descricao_ccusto").Value <> "" Then
                            cmb_descricao_ccusto.Text = TBPesq.Fields("descricao_ccusto").Value
                        End If
                    End If
                    TBPesq.Close()
                    txt_complemento.Focus()
                End If
                TB.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Warns and returns focus when the due date falls before the launch date. Rotina_Salvar does
    ''' not repeat this comparison, so the rule is enforced only as the user leaves this picker.
    ''' </summary>
    Private Sub dt_data_vencimento_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dt_data_vencimento.LostFocus
        If dt_data_vencimento.Value < dt_data_lancamento.Value Then
            MsgBox("Data de vencimento não pode ser menor que data de lançamento.", MsgBoxStyle.Information, "Informação.")
            dt_data_vencimento.Focus()
        End If
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub

    Private Sub Rotina_Salvar()
        ' Re-runs the account lookup so lbl_titular and txt_saldo reflect the table at this
        ' moment; an unknown account clears the holder and makes the check below fail.
        cmb_conta_corrente_LostFocus(cmb_conta_corrente, EventArgs.Empty)
        ' Required: a found account, a numeric amount above zero, and resolved history,
        ' ledger-account and cost-centre IDs. Because of AndAlso, the comparison with zero is
        ' reached only after IsNumeric has passed, so text such as abc is rejected rather than
        ' converted.
        If lbl_titular.Text <> "" And IsNumeric(txt_valor_movimento.Text) AndAlso (txt_valor_movimento.Text) > 0 And txt_id_historico.Text <> "" And txt_id_conta_contabil.Text <> "" And txt_id_ccusto.Text <> "" Then
            vSoma1 = 0
            ' The D/C flag from the history decides whether the amount is subtracted and stored as
            ' valor_debito or added and stored as valor_credito. A flag that is neither D nor C
            ' writes nothing, yet the form is still cleared below.
            If lbl_dc.Text = "D" Then
                ' Debit example: a balance of 1000,00 and a movement of 250,00 give saldo_anterior
                ' 1000 and saldo_atual 750. The balance comes from txt_saldo as read by the
                ' account lookup, which runs again at the start of the save.
                vSoma1 = CDbl(txt_saldo.Text) - CDbl(txt_valor_movimento.Text)
                ' saldo_anterior keeps the balance as it stood before this movement.
                vSoma2 = CDbl(txt_saldo.Text)
                ' Numbers are turned into text by the current culture and then have commas swapped
                ' for dots, so 750,5 goes into the SQL as 750.5; dates are written as yyyy/MM/dd.
                ' The launch date fills both data_lancamento and data_ultimo_saldo, the title
                ' number goes into numero_cheque, and cheque_compensado always starts as Nao.
                sql = "insert into movimento_conta_corrente(data_lancamento,id_conta_corrente,saldo_anterior,data_ultimo_saldo,valor_debito,vencimento_cheque,id_historico_conta, descricao_historico_conta,d_c,id_conta_contabil,descricao_conta_contabil,complemento,saldo_atual,numero_cheque,id_parcela,id_fornecedor,cheque_compensado, nome_titular,somar_balancete,id_ccusto,descricao_ccusto,tipo_despesa) values ('" & Format(CDate(dt_data_lancamento.Value), "yyyy/MM/dd") & "','" & TextoSql(cmb_conta_corrente.Text) & "','" & Replace(vSoma2, ",", ".") & "','" & Format(CDate(dt_data_lancamento.Value), "yyyy/MM/dd") & "', '" & Replace(txt_valor_movimento.Text, ",", ".") & "','" & Format(CDate(dt_data_vencimento.Value), "yyyy/MM/dd") & "', '" & TextoSql(txt_id_historico.Text) & "', '" & TextoSql(cmb_historico.Text) & "','" & TextoSql(lbl_dc.Text) & "','" & TextoSql(txt_id_conta_contabil.Text) & "', '" & TextoSql(cmb_conta_contabil.Text) & "','" & TextoSql(txt_complemento.Text) & "','" & Replace(vSoma1, ",", ".") & "','" & TextoSql(txt_id_titulo.Text) & "','" & TextoSql(txt_id_parcela.Text) & "','" & TextoSql(txt_id_fornecedor.Text) & "', 'Nao','" & TextoSql(lbl_titular.Text) & "','" & TextoSql(lbl_lancar_balancete.Text) & "','" & TextoSql(txt_id_ccusto.Text) & "','" & TextoSql(cmb_descricao_ccusto.Text) & "','" & TextoSql(cmb_tipo_despesa.Text) & "')"
                Conexao.Execute(sql)
                ' The account's saldo is overwritten with the computed value rather than adjusted
                ' in SQL, so it depends on the balance read moments earlier. The insert and this
                ' update run as separate statements.
                sql = "update conta_corrente set saldo = '" & Replace(vSoma1, ",", ".") & "' where id_conta = '" & TextoSql(cmb_conta_corrente.Text) & "'"
                Conexao.Execute(sql)


                ' Only a debit with all three keys filled settles a payable: the ct_pag row gets
                ' the launch date as payment date and status Pago.
                If txt_id_titulo.Text <> "" And txt_id_parcela.Text <> "" And txt_id_fornecedor.Text <> "" Then

                    'Atualiza contas a pagar
                    vPesquisa0 = "Pago"
                    sql = "update ct_pag set data_pagamento = '" & Format(CDate(dt_data_lancamento.Value), "yyyy/MM/dd") & "', status = '" & vPesquisa0 & "', observacao = 'Baixo pelo Conta corrente.'" _
                    & " where id_titulo = '" & TextoSql(txt_id_titulo.Text) & "' and id_parcela = '" & TextoSql(txt_id_parcela.Text) & "' and id_fornecedor = '" & TextoSql(txt_id_fornecedor.Text) & "'"
                    Conexao.Execute(sql)
                End If
            ElseIf lbl_dc.Text = "C" Then
                ' Credit example: a balance of 1000,00 plus a movement of 250,00 stores
                ' saldo_anterior 1000 and saldo_atual 1250.
                vSoma1 = CDbl(txt_saldo.Text) + CDbl(txt_valor_movimento.Text)
                vSoma2 = CDbl(txt_saldo.Text)
                sql = "insert into movimento_conta_corrente(data_lancamento,id_conta_corrente,saldo_anterior,data_ultimo_saldo,valor_credito,vencimento_cheque,id_historico_conta, descricao_historico_conta,d_c,id_conta_contabil,descricao_conta_contabil,complemento,saldo_atual,numero_cheque,id_parcela,id_fornecedor,cheque_compensado, nome_titular,somar_balancete,id_ccusto,descricao_ccusto,tipo_despesa) values ('" & Format(CDate(dt_data_lancamento.Value), "yyyy/MM/dd") & "','" & TextoSql(cmb_conta_corrente.Text) & "','" & Replace(vSoma2, ",", ".") & "','" & Format(CDate(dt_data_lancamento.Value), "yyyy/MM/dd") & "', '" & Replace(txt_valor_movimento.Text, ",", ".") & "','" & Format(CDate(dt_data_vencimento.Value), "yyyy/MM/dd") & "', '" & TextoSql(txt_id_historico.Text) & "', '" & TextoSql(cmb_historico.Text) & "','" & TextoSql(lbl_dc.Text) & "','" & TextoSql(txt_id_conta_contabil.Text) & "', '" & TextoSql(cmb_conta_contabil.Text) & "','" & TextoSql(txt_complemento.Text) & "','" & Replace(vSoma1, ",", ".") & "','" & TextoSql(txt_id_titulo.Text) & "','" & TextoSql(txt_id_parcela.Text) & "','" & TextoSql(txt_id_fornecedor.Text) & "', 'Nao','" & TextoSql(lbl_titular.Text) & "','" & TextoSql(lbl_lancar_balancete.Text) & "','" & TextoSql(txt_id_ccusto.Text) & "','" & TextoSql(cmb_descricao_ccusto.Text) & "','" & TextoSql(cmb_tipo_despesa.Text) & "')"
                Conexao.Execute(sql)
                sql = "update conta_corrente set saldo = '" & Replace(vSoma1, ",", ".") & "' where id_conta = '" & TextoSql(cmb_conta_corrente.Text) & "'"
                Conexao.Execute(sql)
                ' A credit settles a receivable in ct_rec using only title and installment; the
                ' supplier box is not consulted on this branch.
                If txt_id_titulo.Text <> "" And txt_id_parcela.Text <> "" Then
                    'Atualiza contas a receber
                    vPesquisa0 = "Pago"
                    sql = "update ct_rec set data_pagamento = '" & Format(CDate(dt_data_lancamento.Value), "yyyy/MM/dd") & "', status = '" & vPesquisa0 & "', observacao = 'Baixo pelo Conta corrente.'" _
                    & " where id_titulo = '" & TextoSql(txt_id_titulo.Text) & "' and id_parcela = '" & TextoSql(txt_id_parcela.Text) & "'"
                    Conexao.Execute(sql)
                End If
            End If
            ' After a save the form is cleared and focus returns to the account, ready for the
            ' next movement.
            Rotina_Limpar()
            cmb_conta_corrente.Focus()
        Else
            MsgBox("Faltam dados.", MsgBoxStyle.Information, "Informação.")
        End If
    End Sub

    ''' <summary>
    ''' Pads the installment to three digits, so 7 becomes 007, matching the keys used in the ct_pag
    ''' and ct_rec lookups.
    ''' </summary>
    Private Sub txt_id_parcela_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_parcela.LostFocus
        If txt_id_parcela.Text <> "" Then
            txt_id_parcela.Text = txt_id_parcela.Text.PadLeft(3, CType("0", Char))
        End If
    End Sub

    ''' <summary>
    ''' Opens the supplier search as an MDI child of frm_menu through the form's default instance.
    ''' </summary>
    Private Sub bt_pesq_fornecedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesq_fornecedor.Click
        frm_pesq_forn.MdiParent = frm_menu
        frm_pesq_forn.Show()
    End Sub

    ''' <summary>
    ''' Resolves the chosen cost-centre description to its ID. A miss clears the ID, which
    ''' Rotina_Salvar requires, so the save is refused until a listed centre is chosen.
    ''' </summary>
    Private Sub cmb_descricao_ccusto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_descricao_ccusto.LostFocus
        If cmb_descricao_ccusto.Text <> "" Then
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from centro_custo where descricao_ccusto = '" & TextoSql(cmb_descricao_ccusto.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_id_ccusto.Text = TB.Fields("id_ccusto").Value
            Else
                txt_id_ccusto.Text = ""
                MsgBox("Registro não encontrado.", MsgBoxStyle.Critical, "Erro.")
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Handles bt_cad_acumulo_cp, opening frm_cad_acumulo_cp as an MDI child of frm_menu.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_cad_acumulo_cp.Click
        frm_cad_acumulo_cp.MdiParent = frm_menu
        frm_cad_acumulo_cp.Show()
    End Sub

    Private Sub cmb_conta_contabil_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_conta_contabil.SelectedIndexChanged

    End Sub
End Class
