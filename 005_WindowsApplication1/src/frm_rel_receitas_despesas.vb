''' <summary>
''' Drives a receipts-and-expenses screen: on load it sizes the summary grid and fills the filter
''' combos from lookup tables, then either lists ledger movements in the grid or opens a report
''' form. Movements come from movimento_conta_corrente through the shared recordset TB and
''' connection Conexao. They are filtered in SQL by id ranges, or by one combo value, plus
''' somar_balancete, and then by date range in code. Each listing fills the grid row by row with a
''' running balance and accumulates credits and debits in the shared vSoma1, vSoma2 and vSoma_Total,
''' which are reset before each run. Empty range boxes get full-range defaults before a listing or a
''' report is produced.
''' </summary>
Public Class frm_rel_receitas_despesas

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' F4 runs the same routine as bt_gerar and F5 the same as bt_apresentar, so the keys and the
    ''' buttons give identical results.
    ''' </summary>
    Private Sub frm_rel_receitas_despesas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Call Rotina_Gerar()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Filtrar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_rel_receitas_despesas_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter acts like Tab: marking the key handled keeps it from reaching the focused control,
        ' and the sent Tab moves focus to the next control in tab order.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_receitas_despesas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fixed widths for the seven grid columns, in the order the filter routines fill cells 0
        ' to 6: account, history, D/C flag, accounting account, credit, debit and running balance.
        Me.dbg_resumo.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        dbg_resumo.Columns(0).Width = 70
        dbg_resumo.Columns(1).Width = 220
        dbg_resumo.Columns(2).Width = 35
        dbg_resumo.Columns(3).Width = 218
        dbg_resumo.Columns(4).Width = 85
        dbg_resumo.Columns(5).Width = 85
        dbg_resumo.Columns(6).Width = 85
        ' Filters are cleared before the combos are filled; each loader creates, opens and closes
        ' TB in turn, so they must run one after another on the shared recordset.
        Call Limpar_Form_Relatorio()
        Call Carregar_Conta_Corrente()
        Call Carregar_Historico_Conta()
        Call Carregar_Conta_Contabil()
        Call Carregar_Tipos_de_Despesa()
    End Sub
    ''' <summary>
    ''' Fills the expense-type combo in tipo_despesa order; unlike the history and accounting
    ''' loaders it adds no blank first item. The client-side cursor gives RecordCount the real row
    ''' count, which guards the loop when the table is empty.
    ''' </summary>
    Private Sub Carregar_Tipos_de_Despesa()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from tipo_despesa order by tipo_despesa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                Me.cmb_tipo_despesa.Items.Add(TB.Fields.Item("tipo_despesa").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub
    ''' <summary>
    ''' Puts a blank entry at the top, only when the table has rows, so the combo can be returned to
    ''' empty; selecting that blank does nothing because the change handler ignores empty text.
    ''' </summary>
    Private Sub Carregar_Historico_Conta()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from historico_conta order by descricao_historico", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_historico_conta.Items.Add("")
            While Not TB.EOF
                Me.cmb_historico_conta.Items.Add(TB.Fields.Item("descricao_historico").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub
    ''' <summary>
    ''' Same pattern as the history loader, listing accounting-account descriptions with a leading
    ''' blank entry.
    ''' </summary>
    Private Sub Carregar_Conta_Contabil()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from conta_contabil order by descricao_conta_contabil", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_conta_contabil.Items.Add("")
            While Not TB.EOF
                Me.cmb_conta_contabil.Items.Add(TB.Fields.Item("descricao_conta_contabil").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub
    ''' <summary>
    ''' Resets the range boxes and the expense-type combo; the txt_ccusto boxes are not cleared
    ''' here.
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
    ''' <summary>
    ''' Loads each id_conta into both range combos and the single-account combo. The ascending
    ''' id_conta order matters: Contas_Correntes_Padrao takes the first item as the lower default
    ''' and the last as the upper one.
    ''' </summary>
    Private Sub Carregar_Conta_Corrente()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from conta_corrente order by id_conta", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                Me.cmb_id_conta_corrente_inicial.Items.Add(TB.Fields.Item("id_conta").Value)
                Me.cmb_id_conta_corrente_final.Items.Add(TB.Fields.Item("id_Conta").Value)
                Me.cmb_conta_corrente.Items.Add(TB.Fields.Item("id_conta").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        Call Rotina_Gerar()

    End Sub
    ''' <summary>
    ''' Fills every empty range box with its full-range default, which stays visible on screen, then
    ''' opens one report form: chk_somatoria_zerada takes precedence over chk_grafico_completo, and
    ''' with neither checked the plain report is shown.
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
        If txt_ccusto_inicial.Text = "" Then
            txt_ccusto_inicial.Text = "000000"
        End If
        If txt_ccusto_final.Text = "" Then
            txt_ccusto_final.Text = "999999"
        End If
        Contas_Correntes_Padrao()
        If chk_somatoria_zerada.Checked = True Then
            ' These report forms are default instances shown as MDI children of frm_menu; an open one
            ' is disposed first, so a new one loads the current filters.
            frm_rel_receitas_despesas_sem_soma_mostra.Dispose()
            frm_rel_receitas_despesas_sem_soma_mostra.MdiParent = frm_menu
            frm_rel_receitas_despesas_sem_soma_mostra.Show()
        Else
            If chk_grafico_completo.Checked = True Then
                frm_rel_receitas_despesas_grafico_mostra.Dispose()
                frm_rel_receitas_despesas_grafico_mostra.MdiParent = frm_menu
                frm_rel_receitas_despesas_grafico_mostra.Show()
            Else
                frm_rel_receitas_despesas_mostra.Dispose()
                frm_rel_receitas_despesas_mostra.MdiParent = frm_menu
                frm_rel_receitas_despesas_mostra.Show()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Zero-pads a typed id to six characters because ids are compared as quoted text in SQL: 42
    ''' becomes 000042, which then sorts correctly against 000100. Longer text is left unchanged,
    ''' and empty text stays empty so the defaults can apply later.
    ''' </summary>
    Private Sub txt_id_historico_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_historico_inicial.LostFocus
        If txt_id_historico_inicial.Text <> "" Then
            txt_id_historico_inicial.Text = (txt_id_historico_inicial.Text).PadLeft(6, "0")
        End If
    End Sub
    ''' <summary>
    ''' Same six-character padding for the upper history bound.
    ''' </summary>
    Private Sub txt_id_historico_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_historico_final.LostFocus
        If txt_id_historico_final.Text <> "" Then
            txt_id_historico_final.Text = (txt_id_historico_final.Text).PadLeft(6, "0")
        End If
    End Sub
    ''' <summary>
    ''' Same padding for the upper accounting-account bound.
    ''' </summary>
    Private Sub txt_id_conta_contabil_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_conta_contabil_final.LostFocus
        If txt_id_conta_contabil_final.Text <> "" Then
            txt_id_conta_contabil_final.Text = (txt_id_conta_contabil_final.Text).PadLeft(6, "0")
        End If
    End Sub

    ''' <summary>
    ''' Same padding for the lower accounting-account bound.
    ''' </summary>
    Private Sub txt_id_conta_contabil_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_conta_contabil_inicial.LostFocus
        If txt_id_conta_contabil_inicial.Text <> "" Then
            txt_id_conta_contabil_inicial.Text = (txt_id_conta_contabil_inicial.Text).PadLeft(6, "0")
        End If
    End Sub

    Private Sub txt_id_conta_contabil_final_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_id_conta_contabil_final.TextChanged

    End Sub

    ''' <summary>
    ''' Pads the txt_ccusto bounds the same way as the id bounds.
    ''' </summary>
    Private Sub txt_ccusto_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ccusto_inicial.LostFocus
        If txt_ccusto_inicial.Text <> "" Then
            txt_ccusto_inicial.Text = txt_ccusto_inicial.Text.PadLeft(6, "0")
        End If
    End Sub

    Private Sub txt_ccusto_inicial_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_ccusto_inicial.TextChanged

    End Sub

    Private Sub txt_ccusto_final_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_ccusto_final.LostFocus
        If txt_ccusto_final.Text <> "" Then
            txt_ccusto_final.Text = txt_ccusto_final.Text.PadLeft(6, "0")
        End If
    End Sub

    Private Sub txt_ccusto_final_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_ccusto_final.TextChanged

    End Sub

    Private Sub bt_apresentar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_apresentar.Click
        Call Rotina_Filtrar()
    End Sub
    ''' <summary>
    ''' Escapes a value for a single-quoted SQL literal by doubling each quote and each backslash;
    ''' for example D'Agua becomes D''Agua, so the quote cannot end the literal early.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function
    ''' <summary>
    ''' Lists movements that match one combo value. The combo change handlers normally leave only
    ''' one combo filled; if more are filled, the first non-empty one in the order current account,
    ''' history, accounting account, expense type decides both the search value and the column
    ''' queried.
    ''' </summary>
    Private Sub rotina_filtrar_por_um()
        'verificar qual combo que esta mostrando dados
        If cmb_conta_corrente.Text <> "" Then
            vPesquisa0 = cmb_conta_corrente.Text
        ElseIf cmb_historico_conta.Text <> "" Then
            vPesquisa0 = cmb_historico_conta.Text
        ElseIf cmb_conta_contabil.Text <> "" Then
            vPesquisa0 = cmb_conta_contabil.Text
        ElseIf cmb_tipo_despesa.Text <> "" Then
            vPesquisa0 = cmb_tipo_despesa.Text
        End If

        'filtrar dados
        dbg_resumo.Rows.Clear()
        ' Totals are reset before the loop because they are shared fields and would otherwise
        ' carry over from the previous listing.
        vSoma_Total = 0
        vSoma1 = 0
        vSoma2 = 0

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        If cmb_conta_corrente.Text <> "" Then
            ' Every query also requires somar_balancete to equal the cmb_filtrar text, so the same
            ' account can list different movements depending on that combo.
            TB.Open("Select * from movimento_conta_corrente where id_conta_corrente = '" & Texto_Sql(vPesquisa0) & "' and somar_balancete = '" & cmb_filtrar.Text & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            If cmb_historico_conta.Text <> "" Then
                TB.Open("Select * from movimento_conta_corrente where descricao_historico_conta = '" & Texto_Sql(vPesquisa0) & "' and somar_balancete = '" & cmb_filtrar.Text & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Else
                If cmb_conta_contabil.Text <> "" Then
                    TB.Open("Select * from movimento_conta_corrente where descricao_conta_contabil = '" & Texto_Sql(vPesquisa0) & "' and somar_balancete = '" & cmb_filtrar.Text & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                Else
                    If cmb_tipo_despesa.Text <> "" Then
                        TB.Open("select * from movimento_conta_corrente where tipo_despesa = '" & Texto_Sql(vPesquisa0) & "' and somar_balancete = '" & cmb_filtrar.Text & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    End If
                End If
            End If
        End If

        ' With no matching rows the grid is cleared and the three totals boxes show 0.00.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                ' The SQL does no date filtering; each row is kept only if its launch date lies
                ' between the two pickers, bounds included. The bounds are formatted year first,
                ' then zero-padded month and day, so when compared as text their order matches
                ' calendar order.
                If TB.Fields.Item("data_lancamento").Value >= Format(dt_data_inicial.Value, "yyyy/MM/dd") And TB.Fields.Item("data_lancamento").Value <= Format(dt_data_final.Value, "yyyy/MM/dd") Then
                    ' From here to the end of the procedure, a failing statement jumps to the
                    ' handler below, which reports it and clears the grid and the totals.
                    On Error GoTo Erro_Filtrar_Por_Um
                    Dim row As DataGridViewRow = New DataGridViewRow()
                    row.CreateCells(Me.dbg_resumo)
                    row.Cells(0).Value = TB.Fields.Item("id_conta_corrente").Value
                    row.Cells(1).Value = TB.Fields.Item("descricao_historico_conta").Value
                    row.Cells(2).Value = TB.Fields.Item("d_c").Value
                    row.Cells(3).Value = TB.Fields.Item("descricao_conta_contabil").Value
                    row.Cells(4).Value = Format(TB.Fields.Item("valor_credito").Value, "0.00")
                    row.Cells(5).Value = Format(TB.Fields.Item("valor_debito").Value, "0.00")
                    ' The running balance is computed before this row is added to the totals: with
                    ' rows of credit 100, debit 0 and then credit 0, debit 30, the column shows
                    ' 100.00 and then 70.00.
                    row.Cells(6).Value = Format(vSoma1 + TB.Fields.Item("valor_credito").Value - vSoma2 - TB.Fields.Item("Valor_debito").Value, "0.00")
                    Me.dbg_resumo.Rows.Add(row)
                    vSoma1 = vSoma1 + TB.Fields.Item("valor_credito").Value
                    vSoma2 = vSoma2 + TB.Fields.Item("Valor_debito").Value
                End If
                TB.MoveNext()
            End While
        End If
        ' The grand total is credits minus debits over the kept rows only, so it equals the last
        ' running-balance cell.
        vSoma_Total = vSoma1 - vSoma2
        txt_vsoma1.Text = Format$(vSoma1, "0.00")
        txt_vsoma2.Text = Format$(vSoma2, "0.00")
        txt_vsoma_total.Text = Format$(vSoma_Total, "0.00")
        TB.Close()
        ' Exit Sub keeps the normal path from falling into the error handler below.
        Exit Sub
Erro_Filtrar_Por_Um:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        dbg_resumo.Rows.Clear()
        txt_vsoma1.Text = ""
        txt_vsoma2.Text = ""
        txt_vsoma_total.Text = ""
        TB.Close()
    End Sub
    ''' <summary>
    ''' Lists movements inside all three id ranges at once, unlike rotina_filtrar_por_um's
    ''' single-value match. Range defaults are filled first, and Contas_Correntes_Padrao gives empty
    ''' account combos the first and last loaded id, so blank filters impose no restriction.
    ''' </summary>
    Private Sub Rotina_Filtrar()
        dbg_resumo.Rows.Clear()
        vSoma_Total = 0
        vSoma1 = 0
        vSoma2 = 0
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

        Contas_Correntes_Padrao()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Bounds are compared as quoted strings, which is why the boxes are zero-padded to six
        ' characters; without padding, 9 would sort after 100.
        TB.Open("Select * from movimento_conta_corrente where id_historico_conta >= '" & Texto_Sql(txt_id_historico_inicial.Text) & "' and id_historico_conta <= '" & Texto_Sql(txt_id_historico_final.Text) & "' and id_conta_contabil >= '" & Texto_Sql(txt_id_conta_contabil_inicial.Text) & "' and id_conta_contabil <= '" & Texto_Sql(txt_id_conta_contabil_final.Text) & "' and id_conta_corrente >= '" & Texto_Sql(cmb_id_conta_corrente_inicial.Text) & "' and id_conta_corrente <= '" & Texto_Sql(cmb_id_conta_corrente_final.Text) & "' and somar_balancete = '" & cmb_filtrar.Text & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' With no matching rows the grid is cleared and the totals boxes show 0.00.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                If TB.Fields.Item("data_lancamento").Value >= Format(dt_data_inicial.Value, "yyyy/MM/dd") And TB.Fields.Item("data_lancamento").Value <= Format(dt_data_final.Value, "yyyy/MM/dd") Then
                    ' A failing statement after this point jumps to the handler below.
                    On Error GoTo Erro_Filtrar
                    Dim row As DataGridViewRow = New DataGridViewRow()
                    row.CreateCells(Me.dbg_resumo)
                    row.Cells(0).Value = TB.Fields.Item("id_conta_corrente").Value
                    row.Cells(1).Value = TB.Fields.Item("descricao_historico_conta").Value
                    row.Cells(2).Value = TB.Fields.Item("d_c").Value
                    row.Cells(3).Value = TB.Fields.Item("descricao_conta_contabil").Value
                    row.Cells(4).Value = Format(TB.Fields.Item("valor_credito").Value, "0.00")
                    row.Cells(5).Value = Format(TB.Fields.Item("valor_debito").Value, "0.00")
                    ' Same running balance as in rotina_filtrar_por_um: earlier credits plus this
                    ' credit, minus earlier debits and this debit.
                    row.Cells(6).Value = Format(vSoma1 + TB.Fields.Item("valor_credito").Value - vSoma2 - TB.Fields.Item("Valor_debito").Value, "0.00")
                    Me.dbg_resumo.Rows.Add(row)
                    vSoma1 = vSoma1 + TB.Fields.Item("valor_credito").Value
                    vSoma2 = vSoma2 + TB.Fields.Item("Valor_debito").Value
                End If
                TB.MoveNext()
            End While
        End If
        vSoma_Total = vSoma1 - vSoma2
        txt_vsoma1.Text = Format$(vSoma1, "0.00")
        txt_vsoma2.Text = Format$(vSoma2, "0.00")
        txt_vsoma_total.Text = Format$(vSoma_Total, "0.00")
        TB.Close()
        Exit Sub
Erro_Filtrar:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        dbg_resumo.Rows.Clear()
        txt_vsoma1.Text = ""
        txt_vsoma2.Text = ""
        txt_vsoma_total.Text = ""
        TB.Close()
    End Sub

    ''' <summary>
    ''' Choosing an account clears the history and accounting combos so the single-value filter sees
    ''' one criterion. The guard on empty text also keeps a handler from filtering again when
    ''' another handler blanks its combo.
    ''' </summary>
    Private Sub cmb_conta_corrente_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_conta_corrente.SelectedIndexChanged
        If cmb_conta_corrente.Text <> "" Then
            cmb_historico_conta.Text = ""
            cmb_conta_contabil.Text = ""
            Call rotina_filtrar_por_um()
        End If
    End Sub

    ''' <summary>
    ''' Clears the other three combos before filtering by history description.
    ''' </summary>
    Private Sub cmb_historico_conta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_historico_conta.SelectedIndexChanged
        If cmb_historico_conta.Text <> "" Then
            cmb_conta_corrente.Text = ""
            cmb_conta_contabil.Text = ""
            cmb_tipo_despesa.Text = ""
            Call rotina_filtrar_por_um()
        End If
    End Sub

    ''' <summary>
    ''' Clears the other three combos before filtering by accounting-account description.
    ''' </summary>
    Private Sub cmb_conta_contabil_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_conta_contabil.SelectedIndexChanged
        If cmb_conta_contabil.Text <> "" Then
            cmb_conta_corrente.Text = ""
            cmb_historico_conta.Text = ""
            cmb_tipo_despesa.Text = ""
            Call rotina_filtrar_por_um()
        End If
    End Sub

    ''' <summary>
    ''' Clears the other three combos before filtering by expense type.
    ''' </summary>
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
        ' When no accounts were loaded, the combos stay empty and Rotina_Filtrar's account range
        ' runs from an empty string to an empty string.
        If cmb_id_conta_corrente_inicial.Text = "" AndAlso cmb_id_conta_corrente_inicial.Items.Count > 0 Then
            cmb_id_conta_corrente_inicial.Text = cmb_id_conta_corrente_inicial.Items(0).ToString()
        End If
        If cmb_id_conta_corrente_final.Text = "" AndAlso cmb_id_conta_corrente_final.Items.Count > 0 Then
            cmb_id_conta_corrente_final.Text = cmb_id_conta_corrente_final.Items(cmb_id_conta_corrente_final.Items.Count - 1).ToString()
        End If
    End Sub
End Class
