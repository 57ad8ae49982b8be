''' <summary>
''' Lets the user pick a checking account, list its movements for a date range in a grid, recompute
''' the running balances and write them back, or delete one movement. Database access goes through
''' the shared Conexao connection, and each query reuses the shared TB recordset and sql string.
''' Loading fills the account combo; picking an account fills the holder name, which the search
''' requires. Double-clicking a row stores its id in vPesquisa0 for the delete button, and both
''' saving and deleting recompute the balances from the grid before writing them.
''' </summary>
Public Class frm_cad_movimento_cc_ferramenta
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click

        Me.Close()
    End Sub

    Private Sub frm_cad_movimento_cc_ferramenta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dbg_movimento_cc.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        cmb_conta_corrente.Text = ""
        txt_titular_conta.Text = ""
        Call Carregar_Conta_Corrente()
    End Sub

    Private Sub Carregar_Conta_Corrente()
        TB = New ADODB.Recordset
        With TB
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open("Select * from conta_corrente order by id_conta", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End With

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' A blank first entry lets the user go back to no account; the selection handler
            ' ignores empty text.
            cmb_conta_corrente.Items.Add("")
            Do While Not TB.EOF
                cmb_conta_corrente.Items.Add(TB.Fields("id_conta").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub cmb_conta_corrente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_conta_corrente.SelectedIndexChanged
        If cmb_conta_corrente.Text <> "" Then
            TB = New ADODB.Recordset
            With TB
                .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' Backslashes and single quotes are doubled so the account text stays inside the
                ' quoted SQL literal.
                .Open("Select * from conta_corrente where id_conta = '" & Replace(Replace(cmb_conta_corrente.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            End With
            If TB.RecordCount > 0 Then
                ' The search runs only when this holder name is filled.
                txt_titular_conta.Text = TB.Fields("nome_titular").Value
            Else
                MsgBox("Conta corrente não encontrada. Verifique.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Informação.")
            End If
            TB.Close()

        End If
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click

        Call Pesquisar_Movimento_Conta()
    End Sub

    Private Sub Pesquisar_Movimento_Conta()
        If cmb_conta_corrente.Text <> "" And txt_titular_conta.Text <> "" Then
            dbg_movimento_cc.Rows.Clear()
            ' Null debits and credits are set to zero in the table itself before reading, so the
            ' "> 0" tests and later sums see numbers.
            sql = "UPDATE movimento_conta_corrente SET valor_debito = '0' WHERE(valor_debito Is NULL)"
            Conexao.Execute(sql)
            sql = "UPDATE movimento_conta_corrente SET valor_credito = '0' WHERE(valor_credito Is NULL)"
            Conexao.Execute(sql)
            TB = New ADODB.Recordset
            With TB
                .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' Both date bounds are inclusive, sent as yyyy-MM-dd text. Rows are ordered by
                ' date, then id_interno, which is the order the balance chain is recomputed in.
                .Open("Select * from movimento_conta_corrente where id_conta_corrente = '" & Replace(Replace(cmb_conta_corrente.Text, "\", "\\"), "'", "''") & "' and data_lancamento >= '" & Format(dt_data_inicial.Value, "yyyy-MM-dd") & "' and data_lancamento <= '" & Format(dt_data_final.Value, "yyyy-MM-dd") & "' order by data_lancamento, id_interno", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            End With
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF
                    On Error Resume Next
                    Dim xrowcancel As New DataGridViewRow
                    xrowcancel.CreateCells(dbg_movimento_cc)
                    xrowcancel.Cells(0).Value = TB.Fields("id_interno").Value
                    ' Grid columns are: 0 id, 1 date, 2 complement, 3 previous balance, 4 credit,
                    ' 5 debit, 6 current balance.
                    xrowcancel.Cells(1).Value = Format(TB.Fields("data_lancamento").Value, "dd/MM/yyyy")
                    xrowcancel.Cells(2).Value = TB.Fields("complemento").Value
                    xrowcancel.Cells(3).Value = Format(TB.Fields("saldo_anterior").Value, "#0.00")
                    If TB.Fields("valor_credito").Value > 0 Then
                        xrowcancel.Cells(4).Value = Format((TB.Fields("valor_credito").Value), "#0.00")
                    Else
                        ' Zero or negative credits are shown as the literal "0,00".
                        xrowcancel.Cells(4).Value = "0,00"
                    End If
                    If TB.Fields("valor_debito").Value > 0 Then
                        xrowcancel.Cells(5).Value = Format((TB.Fields("valor_debito").Value), "#0.00")
                    Else
                        xrowcancel.Cells(5).Value = "0,00"
                    End If
                    xrowcancel.Cells(6).Value = Format(TB.Fields("saldo_atual").Value, "#0.00")
                    dbg_movimento_cc.Rows.Add(xrowcancel)
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
        End If
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Call Recalcular_Movimento_Conta()
        Call Salvar_Movimento_Conta()
    End Sub

    ''' <summary>
    ''' The first row keeps its own previous balance. Each later row takes the previous row's
    ''' current balance, and current = previous − debit + credit. For example, previous 100,00 with
    ''' credit 50,00 and debit 20,00 gives 130,00, which becomes the next row's previous balance.
    ''' </summary>
    Private Sub Recalcular_Movimento_Conta()
        Dim val_a As Double
        Dim val_b As Double
        Dim val_c As Double

        Dim inicial As Double

        Dim cont As Boolean = False

        For i As Integer = 0 To dbg_movimento_cc.RowCount - 1 Step +1
            If cont = False Then
                ' Cells hold formatted strings, which are converted to Double on assignment.
                inicial = dbg_movimento_cc.Rows.Item(i).Cells(3).Value
            Else
                dbg_movimento_cc.Rows.Item(i).Cells(3).Value = Format(inicial, "#0.00")
            End If
            val_a = dbg_movimento_cc.Rows.Item(i).Cells(5).Value
            val_b = dbg_movimento_cc.Rows.Item(i).Cells(4).Value
            dbg_movimento_cc.Rows.Item(i).Cells(6).Value = Format(CDbl(dbg_movimento_cc.Rows.Item(i).Cells(3).Value) - val_a + val_b, "#0.00")
            inicial = dbg_movimento_cc.Rows.Item(i).Cells(6).Value
            cont = True
        Next i

    End Sub

    ''' <summary>
    ''' Writes the grid values back by id_interno. Rows outside the listed date range are not
    ''' touched.
    ''' </summary>
    Private Sub Salvar_Movimento_Conta()
        For i As Integer = 0 To dbg_movimento_cc.RowCount - 1 Step +1
            ' Each value is converted with CDbl, and its comma is replaced by a dot so the SQL
            ' gets a dot decimal separator, e.g. "130,5" becomes "130.5".
            sql = "update movimento_conta_corrente set saldo_anterior = '" & Replace(CDbl(dbg_movimento_cc.Rows.Item(i).Cells(3).Value), ",", ".") & "', valor_credito = '" & Replace(CDbl(dbg_movimento_cc.Rows.Item(i).Cells(4).Value), ",", ".") & "', valor_debito = '" & Replace(CDbl(dbg_movimento_cc.Rows.Item(i).Cells(5).Value), ",", ".") & "', saldo_atual = '" & Replace(CDbl(dbg_movimento_cc.Rows.Item(i).Cells(6).Value), ",", ".") & "' where id_interno = '" & CInt(dbg_movimento_cc.Rows.Item(i).Cells(0).Value) & "'"
            Conexao.Execute(sql)
        Next i


    End Sub

    Private Sub dbg_movimento_cc_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_movimento_cc.CellContentClick

    End Sub

    Private Sub dbg_movimento_cc_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_movimento_cc.CellContentDoubleClick
        ' The id in column 0 of the clicked row is the one the delete button removes.
        vPesquisa0 = dbg_movimento_cc.Item(0, dbg_movimento_cc.CurrentRow.Index).Value

    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        vPergunta = MsgBox("Deseja realmente excluir? Confirmando, não tem como recuperar.", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Pergunta")
        ' The movement is deleted only if the user answers Yes.
        If vPergunta = vbYes Then
            Call Excluir_Movimento_Conta()
        End If

    End Sub

    Private Sub Excluir_Movimento_Conta()
        Dim anterior As Object = Nothing
        ' If the row being deleted is the first one shown, its previous balance is kept so the new
        ' first row can take it over. This keeps the opening balance of the listed range
        ' unchanged.
        If dbg_movimento_cc.RowCount > 0 AndAlso CInt(dbg_movimento_cc.Rows.Item(0).Cells(0).Value) = CInt(vPesquisa0) Then anterior = dbg_movimento_cc.Rows.Item(0).Cells(3).Value
        Conexao.Execute("delete from movimento_conta_corrente where id_interno = '" & CInt(vPesquisa0) & "'")
        ' The list is reloaded from the database. The new first row then gets the saved opening
        ' balance before the chain is recomputed and saved.
        Call Pesquisar_Movimento_Conta()
        If anterior IsNot Nothing AndAlso dbg_movimento_cc.RowCount > 0 Then dbg_movimento_cc.Rows.Item(0).Cells(3).Value = anterior
        Call Recalcular_Movimento_Conta()
        Call Salvar_Movimento_Conta()
    End Sub

End Class
