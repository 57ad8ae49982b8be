' Builds several tabs of a sales-management search form from ADO recordsets over the shared
' `Conexao` connection. The store tab works out an opening balance from older purchase and sales
' notes. It then walks twelve months, carrying a running balance from row to row, and a
' double-click on a month lists that month's notes. The depot tab lists undelivered sale items
' joined to their sale header. Other double-clicks mark requisition items as bought or
' current-account entries as paid, then call a refresh routine. The handlers share the form-level
' `TB`, `TBPesq` and `vPesquisa0`, so each one rebuilds `TB` before it reads it.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Office
Imports Nfe.Core.Domain.Interface
Partial Public Class frm_pesq_gerenciamento_venda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles backslashes and single quotes so a value can sit inside a quoted SQL literal, e.g.
    ''' O'Neil becomes O''Neil. `Convert.ToString` turns Nothing into an empty string, so a missing
    ''' value yields ''.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As Object) As String
        Return Replace(Replace(Convert.ToString(valor), "\", "\\"), "'", "''")
    End Function

    Private Sub Button13_Click(sender As System.Object, e As System.EventArgs) Handles Button13.Click
        ' Nothing is queried or cleared unless a store has been chosen.
        If cmb_loja_nf.Text = "" Then
            MsgBox("Informe a loja a ser pesquisada.", MsgBoxStyle.Information, "Informação.")
            cmb_loja_nf.Focus()
        Else
            Dim tot_icms As Double
            dbg_notas.Rows.Clear()
            ' Both pickers are first reset to today. The twelve-month window then starts eleven
            ' months back (`dt_controle_mes`), and the opening-balance cutoff sits twelve months
            ' back (`dt_limite`).
            dt_controle_mes.Value = Now
            dt_limite.Value = Now
            dt_controle_mes.Value = dt_controle_mes.Value.AddMonths(-11)
            dt_limite.Value = dt_limite.Value.AddMonths(-12)

            ' The month is read from characters 4–5 of the displayed date, which assumes a
            ' dd/MM/yyyy display. Each branch then rewrites the picker text from the month's last
            ' day and the year characters 7–10.
            If Mid(dt_limite.Text, 4, 2) = "01" Or Mid(dt_limite.Text, 4, 2) = "03" Or Mid(dt_limite.Text, 4, 2) = "05" Or Mid(dt_limite.Text, 4, 2) = "07" Or Mid(dt_limite.Text, 4, 2) = "08" Or Mid(dt_limite.Text, 4, 2) = "10" Or Mid(dt_limite.Text, 4, 2) = "11" Then
                dt_limite.Text = "31" & Mid(dt_limite.Text, 7, 4)
            Else
                If Mid(dt_limite.Text, 4, 2) = "04" Or Mid(dt_limite.Text, 4, 2) = "06" Or Mid(dt_limite.Text, 4, 2) = "09" Or Mid(dt_limite.Text, 4, 2) = "11" Then
                    dt_limite.Text = "30" & Mid(dt_limite.Text, 7, 4)
                Else
                    If Mid(dt_limite.Text, 4, 2) = "02" Then
                        dt_limite.Text = "28" & Mid(dt_limite.Text, 7, 4)
                    End If
                End If
            End If

            vContador = 0
            Dim tot_saida As Double
            Dim tot_entrada As Double
            Dim val_dg As String
            Dim tot_nf_entrada As Double = 0
            Dim tot_nf_saida As Double = 0
            Dim tot_nf_entrada1 As Double = 0
            Dim tot_nf_saida1 As Double = 0
            ' Opening balance, part one: totals every purchase note with a non-empty CFOP that was
            ' issued before the cutoff date.
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from nf_compra_a where id_empresa = '" & Texto_Sql(txt_id_loja_nf.Text) & "' and id_cfop <> '" & "' and data_emissao < '" & Format(dt_limite.Value, "yyyy-MM-dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF
                    tot_nf_entrada1 = tot_nf_entrada1 + TB.Fields("valor_total_nota").Value
                    TB.MoveNext()
                Loop
            End If
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Opening balance, part two: totals every sales note of the store issued before the
            ' cutoff, with no CFOP filter.
            TB.Open("Select * from nf_saida_a where id_empresa = '" & Texto_Sql(txt_id_loja_nf.Text) & "' and data_emissao < '" & Format(dt_limite.Value, "yyyy-MM-dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF
                    tot_nf_saida1 = tot_nf_saida1 + TB.Fields("valor_total_nota").Value
                    TB.MoveNext()
                Loop
            End If
            ' Purchases count at 120% against sales. For example, 1000 bought and 900 sold before
            ' the cutoff gives 1200 − 900 = 300 as the first row's carried balance.
            tot_icms = (tot_nf_entrada1 * 1.2) - tot_nf_saida1
            ' Runs exactly twelve times (0 to 11), one grid row per month, advancing
            ' `dt_controle_mes` by one month each pass.
            Do While vContador <= 11
                tot_nf_entrada = 0
                tot_nf_saida = 0
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' Each month reloads all purchase notes of the store with no date filter. The
                ' month and year are matched in code instead.
                TB.Open("Select * from nf_compra_a where id_empresa = '" & Texto_Sql(txt_id_loja_nf.Text) & "' and id_cfop <> '" & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    Do While Not TB.EOF
                        ' Builds an MMyyyy key from characters 4–5 and 7–10 of the issue date and
                        ' compares it with the same slice of the control month. Purchases are
                        ' grouped by issue date, while sales below use the posting date.
                        val_dg = Mid(TB.Fields("data_emissao").Value, 4, 2) & Mid(TB.Fields("data_emissao").Value, 7, 4)
                        If val_dg = Mid(dt_controle_mes.Value, 4, 2) & Mid(dt_controle_mes.Value, 7, 4) Then
                            tot_nf_entrada = tot_nf_entrada + TB.Fields("valor_total_nota").Value
                        End If
                        TB.MoveNext()
                    Loop
                End If
                ' `tot_entrada` and `tot_saida` accumulate across all twelve months for the footer
                ' labels. The per-month totals are reset at the top of each pass.
                tot_entrada = tot_entrada + tot_nf_entrada
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                'Para nota de Saída.
                TB.Open("Select * from nf_saida_a where id_empresa = '" & Texto_Sql(txt_id_loja_nf.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    Do While Not TB.EOF
                        val_dg = Mid(TB.Fields("data_lancamento").Value, 4, 2) & Mid(TB.Fields("data_lancamento").Value, 7, 4)
                        If val_dg = Mid(dt_controle_mes.Value, 4, 2) & Mid(dt_controle_mes.Value, 7, 4) Then
                            tot_nf_saida = tot_nf_saida + TB.Fields("valor_total_nota").Value
                        End If
                        TB.MoveNext()
                    Loop
                End If
                tot_saida = tot_saida + tot_nf_saida
                Dim linha = New DataGridViewRow
                ' Once reached, this handler stays active for the rest of the procedure. Any later
                ' error in the grid or colouring code is silently skipped, leaving the affected
                ' cell unset.
                On Error Resume Next
                linha.CreateCells(dbg_notas)

                ' Characters 4–10 of the control date give the month label (MM/yyyy). The
                ' double-click handler matches notes against this same text.
                linha.Cells(0).Value = Mid(dt_controle_mes.Value, 4, 7)
                linha.Cells(1).Value = Format(tot_icms, "currency")
                linha.Cells(2).Value = Format(tot_nf_entrada, "currency")
                ' The 120% figure is formatted as currency text and converted back to Double. The
                ' column and the running balance therefore use the formatted value, not the raw
                ' product.
                Dim val_icms As Double = Format(tot_nf_entrada * 1.2, "Currency")
                linha.Cells(3).Value = Format(val_icms, "Currency")
                linha.Cells(4).Value = Format(tot_nf_saida, "currency")
                ' The closing balance is the carried balance plus the adjusted purchases minus
                ' sales. For example, 300 carried, 500 bought (600 adjusted) and 400 sold gives
                ' 300 + 600 − 400 = 500.
                linha.Cells(5).Value = Format(tot_icms + val_icms - tot_nf_saida, "currency")
                dbg_notas.Rows.Add(linha)
                vContador = vContador + 1
                dt_controle_mes.Value = dt_controle_mes.Value.AddMonths(+1)
                ' Carries this month's closing balance into the next row's opening column, so the
                ' rows must be built in chronological order.
                tot_icms = tot_icms + val_icms - tot_nf_saida
            Loop
            lbl_total_nf_entrada.Text = Format(tot_entrada, "Currency")
            lbl_total_nf_saida.Text = Format(tot_saida, "currency")

            ' Marks every month whose closing balance is positive by painting column 5 red. Zero
            ' and negative balances keep the default colour.
            Dim cont_linha As Integer = dbg_notas.RowCount - 1
            For i As Integer = 0 To cont_linha
                On Error Resume Next
                If CDbl(dbg_notas.Rows.Item(i).Cells(5).Value) > 0 Then
                    dbg_notas.Rows.Item(i).Cells(5).Style.ForeColor = Color.Red
                End If
            Next
        End If
    End Sub


    Private Sub dbg_notas_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_notas.CellContentClick

    End Sub


    ''' <summary>
    ''' Lists the purchase and sales notes behind the selected month row. It uses the grid's current
    ''' row rather than the clicked cell's index.
    ''' </summary>
    Private Sub dbg_notas_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_notas.CellDoubleClick
        dbg_nf_entrada.Rows.Clear()
        dbg_nf_saida.Rows.Clear()
        ' Column 0 holds the MM/yyyy label written by the monthly loop. Each note's posting date
        ' is sliced to the same seven characters for comparison.
        Dim vPesq As String = dbg_notas.Item(0, dbg_notas.CurrentRow.Index).Value
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Purchase notes are filtered on a non-empty `id_cfop`, and sales notes below on a
        ' non-empty `cfop`. Rows without a CFOP never appear in either detail grid.
        TB.Open("Select * from nf_compra_a where id_empresa = '" & Texto_Sql(txt_id_loja_nf.Text) & "' and id_cfop <> '" & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            Do While Not TB.EOF
                If vPesq = Mid(TB.Fields("data_lancamento").Value, 4, 7) Then
                    Dim dbg_nf_entrada1 = New DataGridViewRow
                    ' This error handler also covers the sales loop further down, since it stays
                    ' in effect until the procedure returns.
                    On Error Resume Next
                    dbg_nf_entrada1.CreateCells(dbg_nf_entrada)
                    dbg_nf_entrada1.Cells(0).Value = Format(TB.Fields("data_lancamento").Value, "dd/MM/yyyy")
                    dbg_nf_entrada1.Cells(1).Value = TB.Fields("razao_social").Value
                    dbg_nf_entrada1.Cells(2).Value = TB.Fields("numero_nf").Value
                    dbg_nf_entrada1.Cells(3).Value = Format(TB.Fields("valor_total_nota").Value, "Currency")
                    dbg_nf_entrada.Rows.Add(dbg_nf_entrada1)
                End If
                TB.MoveNext()
            Loop
        End If
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from nf_saida_a where id_empresa = '" & Texto_Sql(txt_id_loja_nf.Text) & "' and cfop <> '" & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            Do While Not TB.EOF
                If vPesq = Mid(TB.Fields("data_lancamento").Value, 4, 7) Then
                    Dim dbg_nf_saida1 = New DataGridViewRow
                    dbg_nf_saida1.CreateCells(dbg_nf_saida)
                    dbg_nf_saida1.Cells(0).Value = Format(TB.Fields("data_lancamento").Value, "dd/MM/yyyy")
                    dbg_nf_saida1.Cells(1).Value = TB.Fields("razao_social").Value
                    dbg_nf_saida1.Cells(2).Value = TB.Fields("numero_nf").Value
                    dbg_nf_saida1.Cells(3).Value = Format(TB.Fields("valor_total_nota").Value, "Currency")
                    dbg_nf_saida.Rows.Add(dbg_nf_saida1)
                End If
                TB.MoveNext()
            Loop
        End If
    End Sub


    Private Sub TabPage2_Click(sender As System.Object, e As System.EventArgs) Handles TabPage2.Click

    End Sub


    ''' <summary>
    ''' Lists sale items whose goods are not yet delivered. With no depot chosen it shows every item
    ''' that has any depot; otherwise it shows only items of the chosen depot.
    ''' </summary>
    Private Sub bt_pesquisar_deposito_Click(sender As System.Object, e As System.EventArgs) Handles bt_pesquisar_deposito.Click
        dbg_deposito.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        If cmb_deposito.Text = "" Then
            TB.Open("Select * from venda_b where id_deposito <> '" & "' and mercadoria_entregue = '" & "Nao" & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            TB.Open("Select * from venda_b where id_deposito = '" & Texto_Sql(cmb_deposito.Text) & "' and mercadoria_entregue = '" & "Nao" & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End If
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                ' Looks up the sale header for each item to get the user name, customer and
                ' delivery date. This means one extra query per listed item.
                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TBPesq.Open("Select * from venda_a where id_venda = '" & Texto_Sql(TB.Fields("id_venda").Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' When no header matches, `TBPesq` is left at EOF. Reading its fields then raises
                ' errors, which the resume handler skips, so those cells stay blank while the item
                ' columns are still filled.
                If TBPesq.RecordCount > 0 Then
                    TBPesq.MoveFirst()
                End If
                Dim linha = New DataGridViewRow
                On Error Resume Next
                linha.CreateCells(dbg_deposito)
                linha.Cells(0).Value = TB.Fields("id_empresa").Value
                linha.Cells(1).Value = TBPesq.Fields("nome_usuario").Value
                linha.Cells(2).Value = TBPesq.Fields("razao_social").Value
                linha.Cells(3).Value = Format(TB.Fields("data_chegada_mercadoria").Value, "dd/MM/yyyy")
                linha.Cells(4).Value = TB.Fields("razao_social").Value
                linha.Cells(5).Value = TB.Fields("numero_nf_fornecedor").Value
                linha.Cells(6).Value = TB.Fields("id_venda").Value
                linha.Cells(7).Value = TB.Fields("descricao_produto").Value
                linha.Cells(8).Value = Format(TBPesq.Fields("data_entrega").Value, "dd/MM/yyyy")
                linha.Cells(9).Value = TB.Fields("id_deposito").Value
                linha.Cells(10).Value = TB.Fields("volume_fornecedor").Value
                linha.Cells(11).Value = TB.Fields("id_interno").Value
                dbg_deposito.Rows.Add(linha)
                TB.MoveNext()
            Loop
        End If
    End Sub


    Private Sub dbg_deposito_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_deposito.CellContentClick

    End Sub


    Private Sub dbg_deposito_CellContentDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_deposito.CellContentDoubleClick
        ' Column 11 carries the item's internal id.
        vPesquisa0 = dbg_deposito.Item(11, dbg_deposito.CurrentRow.Index).Value

        ' The id has to be placed in the target form before `pesquisar_id_interno` runs, because
        ' that search reads the form's own text box. The form is then shown inside the main MDI
        ' window.
        frm_cad_alterar_deposito.txt_id_interno.Text = vPesquisa0
        frm_cad_alterar_deposito.pesquisar_id_interno()
        frm_cad_alterar_deposito.MdiParent = frm_menu
        frm_cad_alterar_deposito.Show()
    End Sub


    ''' <summary>
    ''' Opens the depot adjustment form as a child of the main MDI window.
    ''' </summary>
    Private Sub Button7_Click_1(sender As Object, e As System.EventArgs) Handles Button7.Click
        frm_cad_ajuste_deposito.MdiParent = frm_menu
        frm_cad_ajuste_deposito.Show()
    End Sub


    Private Sub dbg_requisicao_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_requisicao.CellContentClick

    End Sub


    Private Sub dbg_requisicao_CellContentDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_requisicao.CellContentDoubleClick
        ' Clearing the variable first keeps a previous selection from being reused if the cell
        ' read yields nothing.
        vPesquisa0 = ""
        vPesquisa0 = dbg_requisicao.Item(9, dbg_requisicao.CurrentRow.Index).Value
        If vPesquisa0 <> "" Then
            ' Column 9 is the requisition line's internal id. The line is flagged as bought, and
            ' the list is then reloaded so the change shows at once.
            Conexao.Execute("update requisicao_compra_b set produto_comprado = '" & "Sim" & "' where id_interno = '" & Texto_Sql(vPesquisa0) & "'")
            Pesquisar_Requisicao()
        End If
    End Sub


    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs) Handles Button14.Click

    End Sub


    Private Sub Button15_Click(sender As System.Object, e As System.EventArgs) Handles Button15.Click
        ' Opens the standalone note entry form, with no MDI parent set.
        frm_cad_lcto_avulso_nota.Show()
    End Sub


    Private Sub Button16_Click(sender As System.Object, e As System.EventArgs) Handles Button16.Click
        ' Delegates the factory current-account posting to `Lancar_Conta_Corrente_Fabrica`.
        Lancar_Conta_Corrente_Fabrica()
    End Sub


    Private Sub cmb_razao_social_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmb_razao_social.SelectedIndexChanged

    End Sub


    Private Sub txt_id_loja_LostFocus(sender As Object, e As System.EventArgs) Handles txt_id_loja.LostFocus

    End Sub


    Private Sub txt_id_loja_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_id_loja.TextChanged

    End Sub


    Private Sub dbg_conta_corrente_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_conta_corrente.CellContentClick

    End Sub


    Private Sub dbg_conta_corrente_CellContentDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_conta_corrente.CellContentDoubleClick
        ' Column 0 carries the entry's internal id. `CInt` raises an error if that text is not
        ' numeric.
        vPesquisa0 = dbg_conta_corrente.Item(0, dbg_conta_corrente.CurrentRow.Index).Value
        If vPesquisa0 <> "" Then
            ' Flags the current-account entry as paid in `royates_pago`, then rebuilds the
            ' statement so the grid reflects the update.
            Conexao.Execute("update conta_corrente_fabrica set royates_pago = '" & "Sim" & "' where id_interno = '" & CInt(vPesquisa0) & "'")
            Gerar_Extrato_Conta_Corrente()
        End If
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        vPesquisa0 = ""
        ' Takes the internal id from column 0 of the selected sale-item row. Nothing opens when
        ' that cell is empty.
        vPesquisa0 = dbg_venda_b.Item(0, dbg_venda_b.CurrentRow.Index).Value
        If vPesquisa0 <> "" Then
            ' The supplier-adjust form is shown first, and its id label is filled afterwards.
            FrmVendaAjustarFornecedor.Show()
            FrmVendaAjustarFornecedor.lbl_id_interno.Text = vPesquisa0
        End If
    End Sub
End Class
