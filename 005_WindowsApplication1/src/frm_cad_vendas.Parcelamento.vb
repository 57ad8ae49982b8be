' Handles the installment plan and product rows of a sale form. Calcular_Parcelamento derives the
' down payment, installment, financed amount and final total from the text boxes, and the
' down-payment and installment LostFocus handlers either call it or repeat part of its arithmetic.
' Button3 then builds the schedule grid and the vDados_Parcelamento summary from those boxes, the
' due-day box and the date picker. The product handlers read or delete venda_b rows through the
' shared Conexao connection and TB recordset, then refresh the grid, totals and plan. Amounts pass
' between steps as text and rely on Visual Basic implicit conversion of strings such as "0,00".
Partial Public Class frm_cad_vendas
    Inherits System.Windows.Forms.Form

    Private Sub enviando_sms()

    End Sub
    Private Sub Enviar_Email()
        ' Any error, including a failed send, is reported.
        On Error GoTo Falha_Envio

        Dim Email As New System.Net.Mail.MailMessage
        ' The host and port come from My.Settings, and the message is sent as HTML with a fixed
        ' subject and body.
        Dim Cliente_SMPT As System.Net.Mail.SmtpClient

        Email.To.Add(New System.Net.Mail.MailAddress("contato@empresa.example"))
        Email.From = New System.Net.Mail.MailAddress("contato@empresa.example")
        Cliente_SMPT = New System.Net.Mail.SmtpClient(My.Settings.Servidor_SMTP, My.Settings.Porta_SMTP)
        Email.IsBodyHtml = True
        Email.Subject = "Titulo"
        Email.Body = "envio de email"
        Cliente_SMPT.Send(Email)
        ' Exit Sub stops a successful send from falling through into the error label and its
        ' message box.
        Exit Sub
Falha_Envio:
        MsgBox("Não foi possível enviar o e-mail: " & Err.Description, MsgBoxStyle.Critical, "Erro.")

    End Sub
    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click

        ' vNome_Formulario names this form before the search form opens as an MDI child of
        ' frm_menu. Show does not wait for the search form to close, so vPesquisa0 is cleared
        ' right after it opens.
        vNome_Formulario = "frm_cad_vendas"
        frm_cad_vendas_pesq.MdiParent = frm_menu
        frm_cad_vendas_pesq.Show()
        vPesquisa0 = ""

    End Sub
    ''' <summary>
    ''' The branch is chosen by the payment condition and the financial index. Example with index 1,
    ''' total 300, 3 installments and down payment 100: each installment is 100,00 and the final
    ''' total is 100 × 2 + 100 = 300,00. With index 0,35, total 1000, down payment 200 and 3
    ''' installments: 800 is financed, each installment is 280,00 and the final total is 280 × 2 +
    ''' 200 = 760,00.
    ''' </summary>
    Private Sub Calcular_Parcelamento()

        ' Condition "000001" puts the whole total into the down payment, with no installment and
        ' an index of 1.
        If txt_id_cp.Text = "000001" Then '= a vista
            txt_valor_entrada.Text = txt_total.Text
            txt_valor_parcela.Text = "0,00"
            txt_indice_financeiro.Text = "1,00"
            txt_valor_final_financiado.Text = "0,00"
        Else
            ' These comparisons convert the box text to numbers. Index 1 splits the total evenly,
            ' any other positive index multiplies the amount left after the down payment, and zero
            ' or below falls through to a single payment.
            If txt_indice_financeiro.Text > 0 Then
                If txt_indice_financeiro.Text = 1 Then
                    'Calcula parcelamento
                    txt_valor_parcela.Text = txt_total.Text / txt_quantidade_parcela.Text
                    ' The quotient is written to the box, read back as a Double and rewritten with
                    ' two decimals.
                    Dim vValor_Parcela As Double = txt_valor_parcela.Text
                    txt_valor_parcela.Text = vValor_Parcela.ToString("####0.00")
                    'Calcula valores finais do financiamento
                    If txt_valor_entrada.Text > 0 Then
                        ' A positive down payment counts as the first installment, so only
                        ' quantity − 1 regular installments are added to it.
                        txt_valor_final_financiado.Text = ((txt_valor_parcela.Text * (txt_quantidade_parcela.Text - 1)) + txt_valor_entrada.Text)
                    Else
                        ' With no down payment every installment counts, and the added down
                        ' payment is zero.
                        txt_valor_final_financiado.Text = ((txt_valor_parcela.Text * txt_quantidade_parcela.Text) + txt_valor_entrada.Text)
                    End If
                    Dim vValor_Final_Financiado As Double = txt_valor_final_financiado.Text
                    txt_valor_final_financiado.Text = vValor_Final_Financiado.ToString("####0.00")
                Else
                    'Calcula parcelamento
                    txt_valor_financiar.Text = (txt_total.Text - txt_valor_entrada.Text).ToString
                    ' Only the part of the total not paid up front is financed, for example 1000 −
                    ' 200 = 800.
                    Dim vValor_Financiar As Double = txt_valor_financiar.Text
                    txt_valor_financiar.Text = vValor_Financiar.ToString("####0.00")
                    ' The index is applied to the whole financed amount to give one installment,
                    ' for example 800 × 0,35 = 280.
                    txt_valor_parcela.Text = (txt_valor_financiar.Text * txt_indice_financeiro.Text)
                    Dim vValor_Parcela As Double = txt_valor_parcela.Text
                    txt_valor_parcela.Text = vValor_Parcela.ToString("####0.00")
                    'Calcula valores finais do financiamento
                    If txt_valor_entrada.Text > 0 Then
                        ' The same counting rule as the index-1 branch applies, for example 280 ×
                        ' 2 + 200 = 760.
                        txt_valor_final_financiado.Text = ((txt_valor_parcela.Text * (txt_quantidade_parcela.Text - 1)) + txt_valor_entrada.Text)
                    Else
                        txt_valor_final_financiado.Text = ((txt_valor_parcela.Text * txt_quantidade_parcela.Text) + txt_valor_entrada.Text)
                    End If
                    Dim vValor_Final_Financiado As Double = txt_valor_final_financiado.Text
                    txt_valor_final_financiado.Text = vValor_Final_Financiado.ToString("####0.00")
                End If
            Else
                'Calcula parcelamento
                txt_valor_entrada.Text = txt_total.Text
                ' With an index of zero or below, the down payment and the installment both take
                ' the full total.
                txt_valor_parcela.Text = txt_total.Text

            End If
        End If

    End Sub
    Private Sub txt_valor_parcela_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_parcela.KeyPress

        ' When SoNumeros returns 0 for the key's character code, the keystroke is discarded before
        ' it reaches the box.
        Dim Numero As Short
        Numero = Asc(e.KeyChar)
        Numero = SoNumeros(Numero)
        If Numero = 0 Then
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' A typed installment value recomputes only the final total, using the same counting rule as
    ''' Calcular_Parcelamento. The index and the financed amount stay as they were. For example,
    ''' installment 250, quantity 4 and down payment 100 give 3 × 250 + 100 = 850.
    ''' </summary>
    Private Sub txt_valor_parcela_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_parcela.LostFocus

        'Calcula valores finais do financiamento
        If txt_valor_entrada.Text > 0 Then
            txt_valor_final_financiado.Text = (txt_quantidade_parcela.Text - 1) * txt_valor_parcela.Text + txt_valor_entrada.Text
        Else
            txt_valor_final_financiado.Text = ((txt_valor_parcela.Text * txt_quantidade_parcela.Text) + txt_valor_entrada.Text)
        End If

        Dim vValor_Parcela As Double = txt_valor_parcela.Text
        txt_valor_parcela.Text = vValor_Parcela.ToString("#0.00")
        Dim vValor_Final_Financiado As Double = txt_valor_final_financiado.Text
        txt_valor_final_financiado.Text = vValor_Final_Financiado.ToString("#0.00")

    End Sub
    Private Sub txt_valor_entrada_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_entrada.KeyPress

        ' Uses the same SoNumeros key filter as the installment box.
        Dim Numero As Short
        Numero = Asc(e.KeyChar)
        Numero = SoNumeros(Numero)
        If Numero = 0 Then
            e.Handled = True
        End If

    End Sub
    Private Sub txt_valor_entrada_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_entrada.LostFocus

        ' The value is reformatted only when it is positive, but the recalculation below always
        ' runs. Clearing the value back to zero therefore restores the no-down-payment formulas.
        If txt_valor_entrada.Text > 0 Then
            Dim vValor_Entrada As Double = txt_valor_entrada.Text
            txt_valor_entrada.Text = vValor_Entrada.ToString("####0.00")
        End If

        Call Calcular_Parcelamento()

    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        ' A failed conversion or date build stops the schedule and reports the error.
        On Error GoTo Falha_Parcelamento

        'Se a condição de pagamento exigir dados da entrada
        If txt_primeira_parcela.Text = "0" And txt_valor_entrada.Text = 0 Then
            ' If the first installment is due after 0 days, a down payment is required, so the
            ' schedule is not built.
            MsgBox("Esta condição de pagamento exige que seja informada o valor de entrada.", vbCritical, "Falta de dados.")
            txt_valor_entrada.Focus()
        Else

            ' The grid and the summary are reset so that each click rebuilds the schedule instead
            ' of adding to it.
            dbg_parcelamento.Rows.Clear()
            vDados_Parcelamento = ""
            vContador = 1
            vData_Vencimento = Format(dt_data_dia.Value, "dd/MM/yyyy")
            ' One row is added per installment, so a quantity of 0 leaves the grid empty.
            While vContador <= CInt(txt_quantidade_parcela.Text)
                If vContador = 1 Then

                    ' The first row shows the down payment when there is one, and otherwise the
                    ' regular installment.
                    If txt_valor_entrada.Text > 0 Then
                        vValor_Parcelas = txt_valor_entrada.Text
                    Else
                        vValor_Parcelas = (txt_valor_parcela.Text)
                    End If

                    ' The first due date has four cases. Days only gives the picker date plus
                    ' those days. A fixed day only gives that day in the current month. Neither
                    ' gives today. Both add the days and then move to the fixed day in the
                    ' resulting month.
                    If CInt(txt_primeira_parcela.Text) > 0 And txt_dia.Text = "" Then
                        vData_Vencimento = vData_Vencimento.AddDays(CInt(txt_primeira_parcela.Text))
                    Else
                        If CInt(txt_primeira_parcela.Text) = 0 And txt_dia.Text <> "" Then
                            vData_Vencimento = Format(Now, "dd/MM/yyyy")
                            ' Days above 28 are clamped to 28 in February and to 30 in April,
                            ' June, September and November. Other months keep the typed day, so
                            ' day 31 in April becomes 30.
                            If CInt(txt_dia.Text) > 28 Then
                                Dim vMes As String = Month(vData_Vencimento)
                                If vMes = "2" Then
                                    vData_Vencimento = "28/" & Format(vData_Vencimento, "MM-yyyy")
                                ElseIf vMes = "4" Or vMes = "6" Or vMes = "9" Or vMes = "11" Then
                                    vData_Vencimento = "30/" & Format(vData_Vencimento, "MM-yyyy")
                                Else
                                    vData_Vencimento = txt_dia.Text & "/" & Format(vData_Vencimento, "MM-yyyy")
                                End If
                            Else
                                vData_Vencimento = txt_dia.Text & "/" & Format(vData_Vencimento, "MM-yyyy")
                            End If
                        Else
                            If CInt(txt_primeira_parcela.Text) = 0 And txt_dia.Text = "" Then
                                vData_Vencimento = Format(Now, "dd/MM/yyyy")
                            Else
                                If CInt(txt_primeira_parcela.Text) > 0 And txt_dia.Text <> "" Then
                                    vData_Vencimento = vData_Vencimento.AddDays(CInt(txt_primeira_parcela.Text))
                                    If CInt(txt_dia.Text) > 28 Then
                                        Dim vMes As String = Month(vData_Vencimento)
                                        If vMes = "2" Then
                                            vData_Vencimento = "28/" & Format(vData_Vencimento, "MM-yyyy")
                                        ElseIf vMes = "4" Or vMes = "6" Or vMes = "9" Or vMes = "11" Then
                                            vData_Vencimento = "30/" & Format(vData_Vencimento, "MM-yyyy")
                                        Else
                                            vData_Vencimento = txt_dia.Text & "/" & Format(vData_Vencimento, "MM-yyyy")
                                        End If
                                    Else
                                        vData_Vencimento = txt_dia.Text & "/" & Format(vData_Vencimento, "MM-yyyy")
                                    End If
                                End If
                            End If
                        End If

                    End If
                Else

                    ' Every row after the first uses the regular installment value.
                    vValor_Parcelas = (txt_valor_parcela.Text)

                    ' Without a fixed day, each due date is the previous one plus txt_intervalo_cp
                    ' days. With a fixed day, it moves one month ahead and the day is applied
                    ' again, so day 31 gives 28 in February and returns to 31 in March.
                    If txt_dia.Text = "" Then
                        vData_Vencimento = vData_Vencimento.AddDays(CInt(txt_intervalo_cp.Text))
                    Else
                        vData_Vencimento = vData_Vencimento.AddMonths(1)
                        If CInt(txt_dia.Text) > 28 Then
                            Dim vMes As String = Month(vData_Vencimento)
                            If vMes = "2" Then
                                vData_Vencimento = "28/" & Format(vData_Vencimento, "MM-yyyy")
                            ElseIf vMes = "4" Or vMes = "6" Or vMes = "9" Or vMes = "11" Then
                                vData_Vencimento = "30/" & Format(vData_Vencimento, "MM-yyyy")
                            Else
                                vData_Vencimento = txt_dia.Text & "/" & Format(vData_Vencimento, "MM-yyyy")
                            End If
                        Else
                            vData_Vencimento = txt_dia.Text & "/" & Format(vData_Vencimento, "MM-yyyy")
                        End If
                    End If
                End If

                Dim Linhas As DataGridViewRow
                Linhas = New DataGridViewRow
                Linhas.CreateCells(dbg_parcelamento)
                ' Pads the order id to nine digits with zeros. This repeats on every row but only
                ' changes the value the first time.
                txt_id_orcamento.Text = txt_id_orcamento.Text.PadLeft(9, "0")
                ' Row numbers are shown with three digits, for example 001.
                Linhas.Cells(0).Value = Format(vContador, "000")
                vValor_Parcelas = vValor_Parcelas.ToString("####0.00")
                Linhas.Cells(1).Value = Format(vValor_Parcelas, "###0.00")
                vData_Vencimento = Format(vData_Vencimento, "dd/MM/yyyy")
                Linhas.Cells(2).Value = vData_Vencimento
                ' Each installment adds "R$.<value> - Vcto. <due date>/" to the single summary
                ' string.
                vDados_Parcelamento = vDados_Parcelamento & "R$." & vValor_Parcelas & " - Vcto. " & vData_Vencimento & "/"
                dbg_parcelamento.Rows.Add(Linhas)
                vContador = vContador + 1

            End While

            grp_parcelamento.Visible = True
            grp_parcelamento.Location = New System.Drawing.Point(12, 118)

        End If
        Exit Sub
Falha_Parcelamento:
        ' After an error the partial rows and summary are discarded, so no half-built schedule
        ' remains.
        dbg_parcelamento.Rows.Clear()
        vDados_Parcelamento = ""
        MsgBox("Não foi possível gerar o parcelamento: " & Err.Description, MsgBoxStyle.Critical, "Erro.")

    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        grp_parcelamento.Visible = False
    End Sub
    Private Sub txt_dia_LostFocus(sender As Object, e As EventArgs) Handles txt_dia.LostFocus

        ' Day 0 or a day above 31 is rejected with a message only. The picker keeps its date.
        If txt_dia.Text = "00" Or txt_dia.Text = "0" OrElse (txt_dia.Text <> "" AndAlso CInt(txt_dia.Text) > 31) Then
            MsgBox("Valor inválido. O dia pode ser entre 1 e 31.", vbInformation, "Informação")
        Else
            ' A valid day is applied to the picker's current month and year with the same
            ' month-length clamp, so day 30 with a February picker gives 28. An empty box leaves
            ' the picker unchanged.
            If txt_dia.Text <> "" Then
                If CInt(txt_dia.Text) > 28 Then
                    Dim vMes As String = Month(dt_data_dia.Value)
                    If vMes = "2" Then
                        dt_data_dia.Value = "28/" & Format(dt_data_dia.Value, "MM-yyyy")
                    ElseIf vMes = "4" Or vMes = "6" Or vMes = "9" Or vMes = "11" Then
                        dt_data_dia.Value = "30/" & Format(dt_data_dia.Value, "MM-yyyy")
                    Else
                        dt_data_dia.Value = txt_dia.Text & "/" & Format(dt_data_dia.Value, "MM-yyyy")
                    End If
                Else
                    dt_data_dia.Value = txt_dia.Text & "/" & Format(dt_data_dia.Value, "MM-yyyy")
                End If
            End If
        End If

    End Sub
    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click

        Call Rotina_Limpar()
    End Sub
    Private Sub Rotina_Limpar()

        ' Clears the order, product and customer fields and then reloads the product grid.
        txt_id_arquiteto.Text = ""
        Call Limpar_Dados_Pedido()
        Call Limpar_Dados_Produto()
        Call Limpar_Dados_Cliente()
        Call Carregar_Grid_Produtos()

    End Sub
    Private Sub bt_pesq_atendimento_Click(sender As Object, e As EventArgs) Handles bt_pesq_atendimento.Click

        ' Uses the same pattern as the sale search, with the service search form.
        vNome_Formulario = "frm_cad_vendas"
        frm_cad_atendimento_pesq.MdiParent = frm_menu
        frm_cad_atendimento_pesq.Show()
    End Sub

    Private Sub dbg_produto_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_produto.CellContentDoubleClick

        ' The id comes from the first column of the current row. CInt requires it to be numeric
        ' before the query is run.
        vPesquisa0 = dbg_produto.Item(0, dbg_produto.CurrentRow.Index).Value 'pega n.º da coluna e a linha posicionada
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount report the actual number of rows, which the check
        ' below relies on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from venda_b where id_interno = '" & CInt(vPesquisa0) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            txt_id_interno.Text = vPesquisa0
            txt_id_produto.Text = TB("codigo_produto").Value
            txt_codigo_barras.Text = TB("codigo_barras_produto").Value
            cmb_produto.Text = TB("descricao_produto").Value
            txt_um.Text = TB("codigo_um").Value
            txt_quantidade.Text = Format(TB("quantidade").Value, "####0.00")
            txt_valor_unitario.Text = Format(TB("valor_final").Value, "####0.00")
            txt_valor_total_produto.Text = Format(TB("valor_total").Value, "####0.00")
            txt_descricao_produto.Text = TB("complemento").Value
            txt_caminho_imagem.Text = TB("caminho_imagem").Value


        Else
            ' When no row matches, vPesquisa0 is cleared so the stale id is not kept.
            MsgBox("Pesquisa não encontrada.", MsgBoxStyle.Critical, "Erro.")
            vPesquisa0 = ""
        End If
        ' The shared TB recordset is closed on both paths, so the next handler can reopen it.
        TB.Close()

    End Sub

    Private Sub bt_excluir_produto_Click(sender As Object, e As EventArgs) Handles bt_excluir_produto.Click

        ' With no product loaded, the click does nothing.
        If txt_id_interno.Text = "" Then
        Else
            ' vPesquisa0 is reused here to hold the MsgBox answer.
            vPesquisa0 = MsgBox("Deseja realmente excluir?", vbQuestion + vbYesNo, "Pergunta")
            If vPesquisa0 = vbYes Then
                Conexao.Execute("delete from venda_b where id_interno = '" & CInt(txt_id_interno.Text) & "'")
                ' After the delete, the grid is reloaded, Somar_Pedido runs, the product fields
                ' are cleared and the plan is recalculated. Calcular_Parcelamento reads whatever
                ' txt_total holds once Somar_Pedido has run.
                Call Carregar_Grid_Produtos()
                Call Somar_Pedido()
                Call Limpar_Dados_Produto()
                Call Calcular_Parcelamento()
                cmb_produto.Focus()
            End If
        End If

    End Sub
End Class
