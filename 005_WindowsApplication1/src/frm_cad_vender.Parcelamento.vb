' Looks up ids for the payment form, cost centre and payment condition chosen in combo boxes, and
' builds the installment grid DBG_VENCIMENTOS. Choosing a payment condition decides which of the
' entry, installment value and due-day boxes are editable, then recalculates and rebuilds the
' grid. Leaving the entry or installment value box recomputes the financed total and rewrites the
' grid's value column. Lookups share the form-level recordset TB and the connection Conexao, while
' grid building shares the fields vContador, vData_Vencimento and vValor_Parcelas. Saved
' installments can instead be loaded from the parcelamento table for the id in TXT_ID_ORCAMENTO
' and the company in frm_menu.
Imports ADODB
Partial Public Class frm_cad_vender
    Inherits System.Windows.Forms.Form

#Region "Rotinas - Cadastro Padrão"

    ''' <summary>
    ''' Finds the payment form whose description equals the combo text and copies its id_fp into
    ''' TXT_ID_FORMA_PAGAMENTO. An empty combo does nothing, and an unknown description shows an
    ''' error and returns focus to the combo.
    ''' </summary>
    Private Sub Rotina_Pesquisar_Forma_Pagamento()

        frm_acesso.Carregar_Dados_Conexao()
        ' From here on any failing statement jumps to the error message below. The connection
        ' reload above runs before this, so its errors are not handled here.
        On Error GoTo Erro_frm_cad_forma_pagamento_Rotina_Pesquisar_Registro

        If CMB_NOME_FORMA_PAGAMENTO.Text <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            Dim Cmd As New ADODB.Command
            Cmd.ActiveConnection = Conexao
            Cmd.CommandText = "Select * from forma_pagamento where descricao_fp = ?"
            ' The parameter size is the text length plus one, so the searched value always fits.
            Cmd.Parameters.Append(Cmd.CreateParameter("descricao_fp", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(CMB_NOME_FORMA_PAGAMENTO.Text) + 1, CMB_NOME_FORMA_PAGAMENTO.Text))
            TB.Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


            ' The client-side cursor makes RecordCount a real count here; only the first matching
            ' row is read.
            If TB.RecordCount > 0 Then

                'Direciona os dados encontrados para cada campo
                TXT_ID_FORMA_PAGAMENTO.Text = TB.Fields("id_fp").Value

            Else

                MsgBox("Forma de pagamento não encontrada.", vbCritical, "Erro.")
                CMB_NOME_FORMA_PAGAMENTO.Focus()

            End If

            ' TB is form-level and reused by the other lookups, so it is closed before the routine
            ' ends.
            TB.Close()

        End If

        ' A normal exit clears the handler and skips the error label below.
        On Error GoTo 0
        Exit Sub
Erro_frm_cad_forma_pagamento_Rotina_Pesquisar_Registro:

        MsgBox("Erro na pesquisa do registro.", vbCritical, "Erro.")


    End Sub

#End Region

    ''' <summary>
    ''' Shows frm_pesq_produto as an MDI child of frm_menu.
    ''' </summary>
    Private Sub BT_PESQUISA_PRODUTO_Click(sender As Object, e As EventArgs) Handles BT_PESQUISA_PRODUTO.Click


        frm_pesq_produto.MdiParent = frm_menu
        frm_pesq_produto.Show()

    End Sub

    ''' <summary>
    ''' Runs on each selection change and copies the id_ccusto of the cost centre with the matching
    ''' description into TXT_ID_CCUSTO.
    ''' </summary>
    Private Sub CMB_NOME_CCUSTO_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CMB_NOME_CCUSTO.SelectedIndexChanged


        If CMB_NOME_CCUSTO.Text <> "" Then

            Try

                TB = New ADODB.Recordset
                TB.CursorLocation = CursorLocationEnum.adUseClient
                Dim Cmd As New ADODB.Command
                Cmd.ActiveConnection = Conexao
                Cmd.CommandText = "Select * from centro_custo where descricao_ccusto = ?"
                Cmd.Parameters.Append(Cmd.CreateParameter("descricao_ccusto", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(CMB_NOME_CCUSTO.Text) + 1, CMB_NOME_CCUSTO.Text))
                TB.Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockPessimistic)

                If TB.RecordCount > 0 Then

                    TXT_ID_CCUSTO.Text = TB.Fields("id_ccusto").Value

                Else

                    MsgBox("Centro de custo não encontrado.", vbInformation, "Informação.")

                End If

                TB.Close()

            Catch ex As Exception

                ' Any failure in the lookup is reported as a network error, and the connection
                ' data is reloaded so the next selection can retry.
                MsgBox("Erro de conexão de rede. Tente novamente.", vbInformation, "Informação.")

                frm_acesso.Carregar_Dados_Conexao()

            End Try

        End If


    End Sub

    ''' <summary>
    ''' Runs when the condition combo loses focus: reloads the connection, copies the matching
    ''' condition into the boxes, sets which boxes are editable, then rebuilds the installments.
    ''' </summary>
    Private Sub CMB_NOME_CONDICAO_PAGAMENTO_LostFocus(sender As Object, e As EventArgs) Handles CMB_NOME_CONDICAO_PAGAMENTO.LostFocus

        frm_acesso.Carregar_Dados_Conexao()

        ' From here a failing statement is skipped silently, so a bad number in a box or a failed
        ' query lets the remaining steps run with whatever the boxes already hold.
        On Error Resume Next

        If CMB_NOME_CONDICAO_PAGAMENTO.Text <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            Dim Cmd As New ADODB.Command
            Cmd.ActiveConnection = Conexao
            Cmd.CommandText = "Select * from condicao_pagamento where descricao_cp = ?"
            Cmd.Parameters.Append(Cmd.CreateParameter("descricao_cp", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(CMB_NOME_CONDICAO_PAGAMENTO.Text) + 1, CMB_NOME_CONDICAO_PAGAMENTO.Text))
            TB.Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


            If TB.RecordCount > 0 Then

                'Direciona os dados encontrados para cada campo
                TXT_ID_CONDICAO_PAGAMENTO.Text = TB.Fields("id_cp").Value
                TXT_COEFICIENTE.Text = TB.Fields("coeficiente_cp").Value
                ' The installment count, interval and first-installment days are the values
                ' Carregar_Grid_Parcelamento reads below.
                TXT_QUANTIDADE_PARCELA.Text = TB.Fields("quantidade_parcela_cp").Value
                TXT_INTERVALO.Text = TB.Fields("intervalo_cp").Value
                TXT_PRIMEIRA_PARCELA.Text = TB.Fields("primeira_parcela_cp").Value
                txt_excecao.Text = TB.Fields("excecao").Value

                ' The condition with id 000001 takes only an entry value: installment value and
                ' due day are locked and cleared, and nothing is left to finance.
                If TXT_ID_CONDICAO_PAGAMENTO.Text = "000001" Then

                    TXT_VALOR_ENTRADA.Enabled = True
                    TXT_VALOR_PARCELA.Enabled = False
                    TXT_VALOR_PARCELA.Text = "0,00"
                    TXT_DIA_VENCIMENTO.Enabled = False
                    TXT_DIA_VENCIMENTO.Text = ""
                    TXT_VALOR_FINANCIAR.Text = "0,00"

                Else

                    ' When both numbers are above zero, the installment value and due day become
                    ' editable and the entry is locked at zero.
                    If CInt(TXT_PRIMEIRA_PARCELA.Text) > 0 And CInt(TXT_QUANTIDADE_PARCELA.Text) > 0 Then

                        TXT_DIA_VENCIMENTO.Enabled = True
                        TXT_VALOR_PARCELA.Enabled = True
                        TXT_VALOR_ENTRADA.Enabled = False
                        TXT_VALOR_ENTRADA.Text = "0,00"

                    Else

                        ' When the first installment is at day zero with installments, all three
                        ' boxes are editable and the entry starts at zero.
                        If CInt(TXT_PRIMEIRA_PARCELA.Text) = 0 And CInt(TXT_QUANTIDADE_PARCELA.Text) > 0 Then


                            TXT_VALOR_ENTRADA.Text = "0,00"
                            TXT_VALOR_PARCELA.Enabled = True
                            TXT_VALOR_ENTRADA.Enabled = True
                            TXT_DIA_VENCIMENTO.Enabled = True

                        End If

                    End If

                    ' An entry is cleared whenever the first installment falls on day zero.
                    If CDbl(TXT_VALOR_ENTRADA.Text) > 0 And CDbl(TXT_PRIMEIRA_PARCELA.Text) = 0 Then

                        TXT_VALOR_ENTRADA.Text = "0,00"

                    End If

                End If

            End If

            TB.Close()

            ' These run even when no condition matched, using whatever the boxes already hold.
            Calcular_Parcelamento()
            Carregar_Grid_Parcelamento()

        End If
    End Sub

    ''' <summary>
    ''' SoNumeros returns 0 for a rejected key; marking the event handled keeps that character out
    ''' of the box.
    ''' </summary>
    Private Sub TXT_VALOR_PARCELA_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TXT_VALOR_PARCELA.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TXT_VALOR_PARCELA_LostFocus(sender As Object, e As EventArgs) Handles TXT_VALOR_PARCELA.LostFocus
        Repassar_Valor_Parcela()
    End Sub

    Private Sub TXT_VALOR_ENTRADA_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TXT_VALOR_ENTRADA.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the financed total and writes values into the grid's valor column. With an entry,
    ''' the entry replaces one installment: 4 installments of 100 with an entry of 50 give 3 × 100 +
    ''' 50 = 350. Without an entry the result is 4 × 100 = 400.
    ''' </summary>
    Private Sub Repassar_Valor_Parcela()
        If CDbl(TXT_VALOR_ENTRADA.Text) > 0 Then
            TXT_VALOR_FINAL_FINANCIADO.Text = ((CDbl(TXT_QUANTIDADE_PARCELA.Text) - 1) * (CDbl(TXT_VALOR_PARCELA.Text))) + CDbl(TXT_VALOR_ENTRADA.Text)
        Else
            TXT_VALOR_FINAL_FINANCIADO.Text = (CDbl(TXT_VALOR_PARCELA.Text) * CDbl(TXT_QUANTIDADE_PARCELA.Text)) + CDbl(TXT_VALOR_ENTRADA.Text)
        End If

        ' Both values are rewritten with two decimals so the boxes share one format.
        Dim xParcela, xFinal As Double

        xParcela = CDbl(TXT_VALOR_PARCELA.Text)
        TXT_VALOR_PARCELA.Text = xParcela.ToString("#0.00")

        xFinal = CDbl(TXT_VALOR_FINAL_FINANCIADO.Text)
        TXT_VALOR_FINAL_FINANCIADO.Text = xFinal.ToString("#0.00")

        ' Errors before this line, such as CDbl on an empty box, reach the caller; from here
        ' errors in the grid loop are skipped.
        On Error Resume Next
        ' Row 0 holds the entry when there is one, otherwise an installment. Every later row takes
        ' the installment value and is added to the form-level vSoma_Total, which this routine
        ' does not reset.
        For W As Integer = 0 To DBG_VENCIMENTOS.RowCount - 1
            If W = 0 Then
                If CDbl(TXT_VALOR_ENTRADA.Text) > 0 Then
                    DBG_VENCIMENTOS.Rows(W).Cells("valor").Value = TXT_VALOR_ENTRADA.Text

                Else

                    DBG_VENCIMENTOS.Rows(W).Cells("valor").Value = TXT_VALOR_PARCELA.Text

                End If
            Else

                DBG_VENCIMENTOS.Rows(W).Cells("valor").Value = TXT_VALOR_PARCELA.Text
                vSoma_Total += DBG_VENCIMENTOS.Rows(W).Cells("valor").Value

            End If
        Next

    End Sub

    Private Sub TXT_VALOR_ENTRADA_LostFocus(sender As Object, e As EventArgs) Handles TXT_VALOR_ENTRADA.LostFocus
        ' AndAlso keeps CDbl from running on an empty box. With a total of 1000,00 and an entry of
        ' 200,00, the amount to finance becomes 800. Installments are then recalculated and pushed
        ' into the grid.
        If TXT_VALOR_ENTRADA.Text <> "" AndAlso CDbl(TXT_VALOR_ENTRADA.Text) > 0 Then

            Dim dblValor As Double

            dblValor = CDbl(TXT_VALOR_ENTRADA.Text)
            TXT_VALOR_ENTRADA.Text = dblValor.ToString("#0.00")

            TXT_VALOR_FINANCIAR.Text = CDbl(TXT_TOTAL_GERAL.Text) - CDbl(TXT_VALOR_ENTRADA.Text)
            Calcular_Parcelamento()

            Repassar_Valor_Parcela()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds DBG_VENCIMENTOS from scratch, one row per installment, starting from the date in
    ''' DT_DATA_EMISSAO. vContador, vData_Vencimento and vValor_Parcelas are form-level fields the
    ''' loop keeps updating, so each due date is computed from the previous one.
    ''' </summary>
    Private Sub Carregar_Grid_Parcelamento()

        DBG_VENCIMENTOS.Rows.Clear()

        vContador = 1
        vData_Vencimento = Format(DT_DATA_EMISSAO.Value, "dd/MM/yyyy")

        ' A count of zero adds no rows.
        Do Until vContador > CDbl(TXT_QUANTIDADE_PARCELA.Text)

            ' The first row uses the entry when it is above zero. Its due date depends on whether
            ' the first-installment days and a fixed due day are set.
            If vContador = 1 Then
                If CDbl(TXT_VALOR_ENTRADA.Text) > 0 Then

                    vValor_Parcelas = CDbl(TXT_VALOR_ENTRADA.Text)

                Else

                    vValor_Parcelas = CDbl(TXT_VALOR_PARCELA.Text)

                End If
                ' With days only, the first due date is the issue date plus that many days, e.g.
                ' 30 days after 10/01 gives 09/02.
                If CInt(TXT_PRIMEIRA_PARCELA.Text) > 0 And TXT_DIA_VENCIMENTO.Text = "" Then

                    vData_Vencimento = vData_Vencimento.AddDays(CInt(TXT_PRIMEIRA_PARCELA.Text))

                Else
                    ' With day zero and a fixed due day, the date starts from today. The day is
                    ' replaced only when above 28: February gets 28, the 30-day months get 30, and
                    ' other months the chosen day. A due day of 28 or less keeps today's date.
                    If CInt(TXT_PRIMEIRA_PARCELA.Text) = 0 And TXT_DIA_VENCIMENTO.Text <> "" Then
                        vData_Vencimento = Format(Now(), "dd/MM/yyyy")

                        If CInt(TXT_DIA_VENCIMENTO.Text) > 28 Then
                            Select Case Month(vData_Vencimento)

                                Case "2"
                                    vData_Vencimento = "28/" & Format(vData_Vencimento, "MM-yyyy")
                                Case "4", "6", "9", "11"
                                    vData_Vencimento = "30/" & Format(vData_Vencimento, "MM-yyyy")
                                Case Else
                                    vData_Vencimento = TXT_DIA_VENCIMENTO.Text & "/" & Format(vData_Vencimento, "MM-yyyy")

                            End Select
                        End If


                    Else

                        ' With neither set, the first installment falls due today.
                        If CInt(TXT_PRIMEIRA_PARCELA.Text) = 0 And TXT_DIA_VENCIMENTO.Text = "" Then

                            vData_Vencimento = Format(Now(), "dd/MM/yyyy")

                        Else

                            ' With both set, the date is the issue date plus the days, then the
                            ' same limit for due days above 28, e.g. day 31 landing in April
                            ' becomes 30/04.
                            If CInt(TXT_PRIMEIRA_PARCELA.Text) > 0 And TXT_DIA_VENCIMENTO.Text <> "" Then

                                vData_Vencimento = vData_Vencimento.AddDays(CInt(TXT_PRIMEIRA_PARCELA.Text))
                                If CInt(TXT_DIA_VENCIMENTO.Text) > 28 Then
                                    Select Case Month(vData_Vencimento)

                                        Case "2"
                                            vData_Vencimento = "28/" & Format(vData_Vencimento, "MM-yyyy")
                                        Case "4", "6", "9", "11"
                                            vData_Vencimento = "30/" & Format(vData_Vencimento, "MM-yyyy")
                                        Case Else
                                            vData_Vencimento = TXT_DIA_VENCIMENTO.Text & "/" & Format(vData_Vencimento, "MM-yyyy")

                                    End Select
                                End If

                            End If

                        End If

                    End If


                End If

            Else

                ' Later rows always use the installment value.
                vValor_Parcelas = CDbl(TXT_VALOR_PARCELA.Text)

                ' Without a fixed due day, each date is the previous one plus the condition's
                ' interval in days.
                If TXT_DIA_VENCIMENTO.Text = "" Then

                    vData_Vencimento = vData_Vencimento.AddDays(CInt(TXT_INTERVALO.Text))

                Else

                    ' With a fixed due day, the date moves one month on and then takes that day,
                    ' clamping days above 28 as above.
                    vData_Vencimento = vData_Vencimento.AddMonths(1)
                    If CInt(TXT_DIA_VENCIMENTO.Text) > 28 Then

                        Select Case Month(vData_Vencimento)

                            Case "2"
                                vData_Vencimento = "28/" & Format(vData_Vencimento, "MM-yyyy")
                            Case "4", "6", "9", "11"
                                vData_Vencimento = "30/" & Format(vData_Vencimento, "MM-yyyy")
                            Case Else
                                vData_Vencimento = TXT_DIA_VENCIMENTO.Text & "/" & Format(vData_Vencimento, "MM-yyyy")

                        End Select
                    Else
                        ' A due day of "00" is replaced by the first two characters of the issue
                        ' date text, and that value stays in the box for the later rows.
                        If TXT_DIA_VENCIMENTO.Text = "00" Then
                            TXT_DIA_VENCIMENTO.Text = Mid(DT_DATA_EMISSAO.Text, 1, 2)
                        End If
                        Dim vPasso As String
                        ' Mid(vPasso, 4, 7) takes the MM/yyyy part of dd/MM/yyyy, so day 10 with
                        ' 15/03/2025 yields 10/03/2025.
                        vPasso = Format(vData_Vencimento, "dd/MM/yyyy")
                        vData_Vencimento = CDate(TXT_DIA_VENCIMENTO.Text & "/" & Mid(vPasso, 4, 7))


                    End If

                End If


            End If

            Dim Linha As New DataGridViewRow()
            Linha.CreateCells(DBG_VENCIMENTOS)

            ' The columns hold the sequence padded to three digits, the value, the due date and
            ' the payment form name.
            Linha.Cells(0).Value = Format(vContador, "000")
            If vContador = 1 And CDbl(TXT_VALOR_ENTRADA.Text) > 0 Then
                Linha.Cells(1).Value = TXT_VALOR_ENTRADA.Text
            Else
                ' Rounds through a two-decimal string, e.g. 333.333 becomes 333.33, so the stored
                ' value matches the displayed one.
                vValor_Parcelas = CDbl(vValor_Parcelas.ToString("#0.00"))
                Linha.Cells(1).Value = Format(vValor_Parcelas, "#0.00")
            End If
            Linha.Cells(2).Value = Format(vData_Vencimento, "dd/MM/yyyy")
            Linha.Cells(3).Value = CMB_NOME_FORMA_PAGAMENTO.Text
            DBG_VENCIMENTOS.Rows.Add(Linha)

            vContador = vContador + 1

        Loop
    End Sub

    ''' <summary>
    ''' Loads the saved installments into the grid, appending to the rows it already holds because
    ''' it is not cleared here; column 0 becomes read-only.
    ''' </summary>
    Private Sub Carregar_Grid_Parcelamento_do_Parcelamento()

        DBG_VENCIMENTOS.Columns(0).ReadOnly = True
        TBPesq1 = New ADODB.Recordset
        TBPesq1.CursorLocation = CursorLocationEnum.adUseClient
        Dim Cmd As New ADODB.Command
        Cmd.ActiveConnection = Conexao
        Cmd.CommandText = "Select * from parcelamento where id_orcamento = ? and id_empresa = ?"
        Cmd.Parameters.Append(Cmd.CreateParameter("id_orcamento", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(TXT_ID_ORCAMENTO.Text) + 1, TXT_ID_ORCAMENTO.Text))
        Cmd.Parameters.Append(Cmd.CreateParameter("id_empresa", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(frm_menu.TXT_ID_EMPRESA.Text) + 1, frm_menu.TXT_ID_EMPRESA.Text))
        TBPesq1.Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TBPesq1.RecordCount > 0 Then
            TBPesq1.MoveFirst()


            Do Until TBPesq1.EOF

                Dim Linha As New DataGridViewRow()
                Linha.CreateCells(DBG_VENCIMENTOS)

                Linha.Cells(0).Value = TBPesq1.Fields("id_parcela").Value
                ' The value passes through a two-decimal string before being formatted again for
                ' the cell.
                vValor_Parcelas = Format(TBPesq1.Fields("valor").Value, "#0.00")
                Linha.Cells(1).Value = Format(vValor_Parcelas, "#0.00")
                Linha.Cells(2).Value = Format(TBPesq1.Fields("vencimento").Value, "dd/MM/yyyy")
                DBG_VENCIMENTOS.Rows.Add(Linha)
                ' The payment form, NCheque and CCorrente go into columns 3 to 5, set on the row
                ' object after it was passed to Rows.Add.
                Linha.Cells(3).Value = TBPesq1.Fields("formapgto").Value
                Linha.Cells(4).Value = TBPesq1.Fields("NCheque").Value
                Linha.Cells(5).Value = TBPesq1.Fields("CCorrente").Value
                TBPesq1.MoveNext()

            Loop
        End If

        ' TBPesq1 is form-level and is closed once the last record has been read.
        TBPesq1.Close()

    End Sub

End Class
