''' <summary>
''' Shows movements from movimento_conta_corrente for a chosen date range in the dbg_resumo grid,
''' with a running balance and credit, debit and net totals. Load clears the filter boxes and fills
''' the lookup combos from three tables. Rotina_Filtrar (F5 or bt_apresentar) filters by id ranges,
''' and rotina_filtrar_por_um (run when one of the four single-value combos is picked) filters by
''' that one value. Both use the shared TB recordset and build parameterised queries through
''' Criar_Comando. Both keep the date test on the client side and accumulate vSoma1, vSoma2 and
''' vSoma_Total. Rotina_Gerar (F4 or bt_gerar) fills in default ranges and opens one of two report
''' forms.
''' </summary>
Public Class frm_rel_receitas_despesas

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_rel_receitas_despesas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F4 runs the report, F5 runs the range filter and Escape closes the form, the same
        ' actions as the form's buttons.
        If e.KeyCode = Keys.F4 Then Call Rotina_Gerar()
        If e.KeyCode = Keys.F5 Then Call Rotina_Filtrar()
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frm_rel_receitas_despesas_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is swallowed and turned into a Tab, so it moves focus to the next control instead
        ' of reaching the focused one.
        If (e.KeyChar = Convert.ToChar(Keys.Return)) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_receitas_despesas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Columns 0 to 6 must exist in the grid, because both filter routines fill cells 0 to 6 of
        ' every row they add.
        dbg_resumo.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        dbg_resumo.Columns(0).Width = 70
        dbg_resumo.Columns(1).Width = 200
        dbg_resumo.Columns(2).Width = 35
        dbg_resumo.Columns(3).Width = 200
        dbg_resumo.Columns(4).Width = 85
        dbg_resumo.Columns(5).Width = 85
        dbg_resumo.Columns(6).Width = 85

        ' The boxes are cleared before the combos are loaded. The load routines only append items,
        ' so they rely on running once per form instance.
        Call Limpar_Form_Relatorio()
        Call Carregar_Conta_Corrente()
        Call Carregar_Historico_Conta()
        Call Carregar_Conta_Contabil()

    End Sub

    Private Sub Carregar_Historico_Conta()
        ' A client-side cursor is used so that RecordCount gives the real row count that the If
        ' below depends on. TB is shared, so it must be closed before another routine reopens it.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from historico_conta order by descricao_historico", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' The blank first item is added only when the table has rows. Picking it leaves the
            ' combo's Text empty, so the SelectedIndexChanged handler starts no filter.
            cmb_historico_conta.Items.Add("")
            Do While Not TB.EOF
                cmb_historico_conta.Items.Add(TB.Fields("descricao_historico").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub Carregar_Conta_Contabil()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from conta_contabil order by descricao_conta_contabil", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' Same blank-first pattern as the history combo, with items listed in description
            ' order.
            cmb_conta_contabil.Items.Add("")
            Do While Not TB.EOF
                cmb_conta_contabil.Items.Add(TB.Fields("descricao_conta_contabil").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub


    ''' <summary>
    ''' Only the range boxes and the tipo_despesa combo are emptied here; the ccusto boxes and the
    ''' other single-value combos keep whatever they had.
    ''' </summary>
    Private Sub Limpar_Form_Relatorio()
        txt_id_historico_inicial.Text = ""
        txt_id_historico_final.Text = ""
        txt_id_conta_contabil_inicial.Text = ""
        txt_id_conta_contabil_final.Text = ""
        cmb_id_conta_corrente_inicial.Text = ""
        cmb_id_conta_corrente_final.Text = ""
        cmb_tipo_despesa.Text = ""
    End Sub

    Private Sub Carregar_Conta_Corrente()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Ordering by id_conta matters: Contas_Correntes_Padrao takes the first item as the lowest
        ' id and the last item as the highest. The same ids go into all three combos, and no blank
        ' item is added.
        TB.Open("Select * from conta_corrente order by id_conta", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While Not TB.EOF
                cmb_id_conta_corrente_inicial.Items.Add(TB.Fields("id_conta").Value)
                cmb_id_conta_corrente_final.Items.Add(TB.Fields("id_Conta").Value)
                cmb_conta_corrente.Items.Add(TB.Fields("id_conta").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()


    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        Call Rotina_Gerar()
    End Sub

    ''' <summary>
    ''' Empty range boxes get full-range defaults written into the boxes themselves, so the user
    ''' sees them and the next run reuses them. An empty current-account combo takes the first or
    ''' last loaded id.
    ''' </summary>
    Private Sub Rotina_Gerar()
        If txt_id_historico_inicial.Text = "" Then
            txt_id_historico_inicial.Text = "000000"
        End If

        If txt_id_historico_final.Text = "" Then
            txt_id_historico_final.Text = "999999"
        End If

        If txt_id_conta_contabil_inicial.Text = "" Then
            txt_id_conta_contabil_inicial.Text = "000000"
        End If


        If txt_id_conta_contabil_final.Text = "" Then
            txt_id_conta_contabil_final.Text = "999999"
        End If

        ' The ccusto boxes get the same 000000/999999 defaults, but neither query in this form
        ' binds them.
        If txt_ccusto_inicial.Text = "" Then
            txt_ccusto_inicial.Text = "000000"
        End If
        If txt_ccusto_final.Text = "" Then
            txt_ccusto_final.Text = "999999"
        End If
        ' Fills empty account bounds before the report is shown, so the report opens with both
        ' bounds set whenever accounts were loaded.
        Contas_Correntes_Padrao()


        ' The checkbox chooses which report form opens. Show is not modal, so this form stays open
        ' with its boxes as filled above.
        If chk_somatoria_zerada.Checked = True Then
            frm_rel_receitas_despesas_sem_soma_mostra.Show()
        Else
            frm_rel_receitas_despesas_mostra.Show()

        End If
    End Sub

    Private Sub txt_id_historico_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_historico_inicial.LostFocus
        If txt_id_historico_inicial.Text <> "" Then
            ' Pads to six digits, e.g. "42" becomes "000042", so typed ids have the same width as
            ' the defaults. Text of six or more characters is left unchanged, and empty text is
            ' left empty so the defaults can still apply.
            txt_id_historico_inicial.Text = txt_id_historico_inicial.Text.PadLeft(6, "0"c)
        End If
    End Sub

    Private Sub txt_id_historico_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_historico_final.LostFocus
        If txt_id_historico_final.Text <> "" Then
            txt_id_historico_final.Text = txt_id_historico_final.Text.PadLeft(6, "0"c)
        End If
    End Sub

    Private Sub txt_id_conta_contabil_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_conta_contabil_final.LostFocus
        If txt_id_conta_contabil_final.Text <> "" Then
            txt_id_conta_contabil_final.Text = txt_id_conta_contabil_final.Text.PadLeft(6, "0"c)
        End If
    End Sub

    Private Sub txt_id_conta_contabil_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_conta_contabil_inicial.LostFocus

        If txt_id_conta_contabil_inicial.Text <> "" Then
            txt_id_conta_contabil_inicial.Text = txt_id_conta_contabil_inicial.Text.PadLeft(6, "0"c)
        End If

    End Sub

    Private Sub txt_id_conta_contabil_final_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_id_conta_contabil_final.TextChanged

    End Sub

    Private Sub txt_ccusto_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ccusto_inicial.LostFocus
        ' Same six-digit padding as the id boxes, applied to the ccusto range.
        If txt_ccusto_inicial.Text <> "" Then
            txt_ccusto_inicial.Text = txt_ccusto_inicial.Text.PadLeft(6, "0"c)
        End If

    End Sub

    Private Sub txt_ccusto_inicial_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_ccusto_inicial.TextChanged

    End Sub

    Private Sub txt_ccusto_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ccusto_final.LostFocus
        If txt_ccusto_final.Text <> "" Then
            txt_ccusto_final.Text = txt_ccusto_final.Text.PadLeft(6, "0"c)
        End If
    End Sub

    Private Sub txt_ccusto_final_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_ccusto_final.TextChanged

    End Sub

    Private Sub bt_apresentar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_apresentar.Click
        Call Rotina_Filtrar()
    End Sub

    ''' <summary>
    ''' Builds a command on Conexao whose values bind by position to the "?" marks, since every
    ''' parameter has an empty name. Each value goes in as an input adVarChar whose size is its
    ''' length, raised to 1 so an empty string still gets a valid size. TB.Open is then called
    ''' without a connection because the command carries it.
    ''' </summary>
    Private Function Criar_Comando(ByVal vSql As String, ByVal ParamArray vValores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = vSql
        For Each vValor As String In vValores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vValor)), vValor))
        Next
        Return cmd
    End Function

    Private Sub rotina_filtrar_por_um()


        ' The first non-empty combo wins, in the order account, history, ledger account,
        ' tipo_despesa. This order matters because picking an account does not clear tipo_despesa.
        If cmb_conta_corrente.Text <> "" Then
            vPesquisa0 = cmb_conta_corrente.Text
        Else
            If cmb_historico_conta.Text <> "" Then
                vPesquisa0 = cmb_historico_conta.Text
            Else
                If cmb_conta_contabil.Text <> "" Then
                    vPesquisa0 = cmb_conta_contabil.Text
                Else
                    If cmb_tipo_despesa.Text <> "" Then
                        vPesquisa0 = cmb_tipo_despesa.Text

                    End If
                End If
            End If
        End If

        ' The grid and the three sums are reset before reading, so the running balance starts at
        ' zero for each filter.
        dbg_resumo.Rows.Clear()
        vSoma_Total = 0
        vSoma1 = 0
        vSoma2 = 0

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        If cmb_conta_corrente.Text <> "" Then
            ' The query mirrors the priority above. It binds the chosen value and then
            ' cmb_filtrar.Text, which the somar_balancete test always requires.
            TB.Open(Criar_Comando("Select * from movimento_conta_corrente where id_conta_corrente = ? and somar_balancete = ?", vPesquisa0, cmb_filtrar.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            If cmb_historico_conta.Text <> "" Then
                TB.Open(Criar_Comando("Select * from movimento_conta_corrente where descricao_historico_conta = ? and somar_balancete = ?", vPesquisa0, cmb_filtrar.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Else
                If cmb_conta_contabil.Text <> "" Then
                    TB.Open(Criar_Comando("Select * from movimento_conta_corrente where descricao_conta_contabil = ? and somar_balancete = ?", vPesquisa0, cmb_filtrar.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                Else
                    If cmb_tipo_despesa.Text <> "" Then
                        TB.Open(Criar_Comando("select * from movimento_conta_corrente where tipo_despesa = ? and somar_balancete = ?", vPesquisa0, cmb_filtrar.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    End If
                End If
            End If
        End If

        '------------------------------------------------
        '-- Alterar as letras conforme o banco migrado
        '----------------------------------------------
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While (Not TB.EOF)

                ' The date range is checked row by row after the query. Rows outside it are
                ' skipped without touching the sums, so the balance covers only shown rows.
                If TB.Fields("data_lancamento").Value >= Format(dt_data_inicial.Value, "yyyy/MM/dd") And TB.Fields("data_lancamento").Value <= Format(dt_data_final.Value, "yyyy/MM/dd") Then

                    ' From here to the end of the procedure, a failing statement jumps to the
                    ' handler below, which reports it and clears the grid and the totals.
                    On Error GoTo Erro_Filtrar_Por_Um
                    Dim row As New DataGridViewRow

                    ' CreateCells gives the row the grid's own column layout, so Cells(0) to
                    ' Cells(6) exist before they are set.
                    row.CreateCells(dbg_resumo)

                    row.Cells(0).Value = TB.Fields("id_conta_corrente").Value
                    row.Cells(1).Value = TB.Fields("descricao_historico_conta").Value
                    row.Cells(2).Value = TB.Fields("d_c").Value
                    row.Cells(3).Value = TB.Fields("descricao_conta_contabil").Value
                    row.Cells(4).Value = Format(TB.Fields("valor_credito").Value, "0.00")
                    row.Cells(5).Value = Format(TB.Fields("valor_debito").Value, "0.00")
                    ' Running balance is the sums before this row plus this row's credit minus its
                    ' debit. For example, a first row with 100.00 credit shows 100.00, and a next
                    ' row with 30.00 debit shows 70.00. It must be computed before vSoma1 and
                    ' vSoma2 are updated below.
                    row.Cells(6).Value = Format(vSoma1 + TB.Fields("valor_credito").Value - vSoma2 - TB.Fields("Valor_debito").Value, "0.00")

                    dbg_resumo.Rows.Add(row)
                    ' The sums are updated only after the balance cell, so the next row's balance
                    ' builds on these totals.
                    vSoma1 = vSoma1 + TB.Fields("valor_credito").Value
                    vSoma2 = vSoma2 + TB.Fields("Valor_debito").Value
                End If

                TB.MoveNext()
            Loop
        End If
            ' Balance is credits minus debits, e.g. 150.00 - 40.00 = 110.00. When no rows come
            ' back, the three total boxes show 0.00.
            vSoma_Total = vSoma1 - vSoma2
            txt_vsoma1.Text = Format(vSoma1, "0.00")
            txt_vsoma2.Text = Format(vSoma2, "0.00")
            txt_vsoma_total.Text = Format(vSoma_Total, "0.00")

        TB.Close()
        ' Exit Sub keeps a normal run from falling into the error handler below.
        Exit Sub
Erro_Filtrar_Por_Um:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        dbg_resumo.Rows.Clear()
        txt_vsoma1.Text = ""
        txt_vsoma2.Text = ""
        txt_vsoma_total.Text = ""
        ' The handler closes TB too, so the shared recordset is left closed whichever way the
        ' procedure ends.
        TB.Close()


    End Sub

    ''' <summary>
    ''' Range filter: it writes the same defaults as Rotina_Gerar into the boxes and then loads
    ''' every movement inside all three id ranges. It shares the row building, balance and totals
    ''' logic of rotina_filtrar_por_um.
    ''' </summary>
    Private Sub Rotina_Filtrar()
        dbg_resumo.Rows.Clear()
        vSoma_Total = 0
        vSoma1 = 0
        vSoma2 = 0

        ' Defaults are written back into the boxes, so an unfilled range means 000000 to 999999
        ' and is shown to the user.
        If txt_id_historico_inicial.Text = "" Then
            txt_id_historico_inicial.Text = "000000"
        End If

        If txt_id_historico_final.Text = "" Then
            txt_id_historico_final.Text = "999999"
        End If

        If txt_id_conta_contabil_inicial.Text = "" Then
            txt_id_conta_contabil_inicial.Text = "000000"
        End If

        If txt_id_conta_contabil_final.Text = "" Then
            txt_id_conta_contabil_final.Text = "999999"
        End If

        If txt_ccusto_inicial.Text = "" Then
            txt_ccusto_inicial.Text = "000000"
        End If
        If txt_ccusto_final.Text = "" Then
            txt_ccusto_final.Text = "999999"
        End If

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        ' Must run before the query, so that empty account bounds become the lowest and highest
        ' loaded ids instead of empty strings.
        Contas_Correntes_Padrao()

        ' The seven values bind in the order of the "?" marks. An empty current-account combo
        ' takes the first or last loaded id.
        TB.Open(Criar_Comando("Select * from movimento_conta_corrente where id_historico_conta >= ? and id_historico_conta <= ? and id_conta_contabil >= ? and id_conta_contabil <= ? and id_conta_corrente >= ? and id_conta_corrente <= ? and somar_balancete = ?", txt_id_historico_inicial.Text, txt_id_historico_final.Text, txt_id_conta_contabil_inicial.Text, txt_id_conta_contabil_final.Text, cmb_id_conta_corrente_inicial.Text, cmb_id_conta_corrente_final.Text, cmb_filtrar.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        '------------------------------------------------
        '-- Alterar as letras conforme o banco migrado
        '----------------------------------------------
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While (Not TB.EOF)

                If TB.Fields("data_lancamento").Value >= Format(dt_data_inicial.Value, "yyyy/MM/dd") And TB.Fields("data_lancamento").Value <= Format(dt_data_final.Value, "yyyy/MM/dd") Then

                    ' The handler takes effect only once the first in-range row is reached. Errors
                    ' raised earlier, such as in the query itself, are not routed to Erro_Filtrar.
                    On Error GoTo Erro_Filtrar
                    Dim row As New DataGridViewRow

                    row.CreateCells(dbg_resumo)

                    row.Cells(0).Value = TB.Fields("id_conta_corrente").Value
                    row.Cells(1).Value = TB.Fields("descricao_historico_conta").Value
                    row.Cells(2).Value = TB.Fields("d_c").Value
                    row.Cells(3).Value = TB.Fields("descricao_conta_contabil").Value
                    row.Cells(4).Value = Format(TB.Fields("valor_credito").Value, "0.00")
                    row.Cells(5).Value = Format(TB.Fields("valor_debito").Value, "0.00")
                    ' Same running balance as in rotina_filtrar_por_um, computed before the sums
                    ' are updated.
                    row.Cells(6).Value = Format(vSoma1 + TB.Fields("valor_credito").Value - vSoma2 - TB.Fields("Valor_debito").Value, "0.00")

                    dbg_resumo.Rows.Add(row)
                    vSoma1 = vSoma1 + TB.Fields("valor_credito").Value
                    vSoma2 = vSoma2 + TB.Fields("Valor_debito").Value
                End If

                TB.MoveNext()
            Loop
        End If
            ' The totals are written even when no row matched, and then show 0.00 from the reset
            ' at the top.
            vSoma_Total = vSoma1 - vSoma2
            txt_vsoma1.Text = Format(vSoma1, "0.00")
            txt_vsoma2.Text = Format(vSoma2, "0.00")
            txt_vsoma_total.Text = Format(vSoma_Total, "0.00")

        TB.Close()
        Exit Sub
Erro_Filtrar:
        ' On a failure the total boxes are blanked rather than zeroed, so a failed run can be told
        ' apart from an empty one.
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        dbg_resumo.Rows.Clear()
        txt_vsoma1.Text = ""
        txt_vsoma2.Text = ""
        txt_vsoma_total.Text = ""
        TB.Close()

    End Sub

    ''' <summary>
    ''' The check on non-empty Text means that a blank pick, or a combo emptied by another handler,
    ''' never starts a filter. This handler leaves tipo_despesa as it is, and the account still wins
    ''' because it comes first in the priority order.
    ''' </summary>
    Private Sub cmb_conta_corrente_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_conta_corrente.SelectedIndexChanged
        If cmb_conta_corrente.Text <> "" Then

            cmb_historico_conta.Text = ""
            cmb_conta_contabil.Text = ""
            Call rotina_filtrar_por_um()
        End If

    End Sub

    Private Sub cmb_historico_conta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_historico_conta.SelectedIndexChanged
        ' Picking a history clears the other three combos, so this history is the only criterion
        ' rotina_filtrar_por_um sees.
        If cmb_historico_conta.Text <> "" Then

            cmb_conta_corrente.Text = ""
            cmb_conta_contabil.Text = ""
            cmb_tipo_despesa.Text = ""
            Call rotina_filtrar_por_um()
        End If
    End Sub

    Private Sub cmb_conta_contabil_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_conta_contabil.SelectedIndexChanged
        If cmb_conta_contabil.Text <> "" Then

            cmb_conta_corrente.Text = ""
            cmb_historico_conta.Text = ""
            cmb_tipo_despesa.Text = ""
            Call rotina_filtrar_por_um()
        End If
    End Sub

    Private Sub cmb_tipo_despesa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_tipo_despesa.SelectedIndexChanged
        If cmb_tipo_despesa.Text <> "" Then
            cmb_conta_corrente.Text = ""
            cmb_historico_conta.Text = ""
            cmb_conta_contabil.Text = ""
            Call rotina_filtrar_por_um()
        End If
    End Sub

    ''' <summary>An empty current-account combo takes the first or last loaded id.</summary>
    Private Sub Contas_Correntes_Padrao()
        If cmb_id_conta_corrente_inicial.Text = "" AndAlso cmb_id_conta_corrente_inicial.Items.Count > 0 Then
            ' The combos are ordered by id_conta, so with ids 1, 5 and 9 the bounds become 1 and
            ' 9. With no accounts loaded the boxes stay empty and bind as empty strings.
            cmb_id_conta_corrente_inicial.Text = cmb_id_conta_corrente_inicial.Items(0).ToString()
        End If
        If cmb_id_conta_corrente_final.Text = "" AndAlso cmb_id_conta_corrente_final.Items.Count > 0 Then
            cmb_id_conta_corrente_final.Text = cmb_id_conta_corrente_final.Items(cmb_id_conta_corrente_final.Items.Count - 1).ToString()
        End If
    End Sub
End Class
