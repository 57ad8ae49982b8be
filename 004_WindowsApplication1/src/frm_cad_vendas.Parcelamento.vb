' Handles the payment-terms side of the sales form. It derives the down payment, installment value
' and final financed amount from the order total, the installment count and a financial index, and
' builds the due-date schedule shown in dbg_parcelamento together with the text summary kept in
' vDados_Parcelamento. It also loads a sold item from table venda_b for editing, deletes it,
' clears the form, opens the search forms and sends a fixed notification e-mail. The handlers
' share state through form-level variables such as vPesquisa0, vData_Vencimento, vValor_Parcelas,
' TB and Conexao. Calcular_Parcelamento must leave valid values in the text boxes before Button3
' builds the schedule from them.
Imports ADODB
Imports System.Net.Mail

Partial Public Class frm_cad_vendas
    Inherits System.Windows.Forms.Form

    Private Sub enviando_sms()

    End Sub
    ''' <summary>
    ''' Sends one HTML message to a fixed recipient through the SMTP server and port taken from the
    ''' application settings.
    ''' </summary>
    Private Sub Enviar_Email()
        On Error GoTo Falha_Envio
        Dim EnviarEmail As New MailMessage
        EnviarEmail.To.Add(New MailAddress("contato@empresa.example"))
        EnviarEmail.From = New MailAddress("contato@empresa.example")

        Dim EnvioSMTP As New SmtpClient(My.Settings.Servidor_SMTP, My.Settings.Porta_SMTP)
        EnviarEmail.IsBodyHtml = True
        EnviarEmail.Subject = "Titulo"
        EnviarEmail.Body = "envio de email"
        EnvioSMTP.Send(EnviarEmail)
        Exit Sub
Falha_Envio:
        ' A failed send is only reported to the user and is not rethrown, so callers continue as
        ' if it succeeded.
        MsgBox("Não foi possível enviar o e-mail: " & Err.Description, MsgBoxStyle.Critical, "Erro.")


    End Sub
    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click

        frm_cad_vendas_pesq.MdiParent = frm_menu

        frm_cad_vendas_pesq.Show()

        ' Show returns as soon as the search form opens, so vPesquisa0 is cleared before the user
        ' picks anything.
        vPesquisa0 = ""
    End Sub
    ''' <summary>
    ''' Fills the installment text boxes from txt_total, txt_valor_entrada, txt_quantidade_parcela
    ''' and txt_indice_financeiro. Every comparison and arithmetic step converts the box text to
    ''' Double using the current culture, so all of these boxes must hold numbers when this runs.
    ''' </summary>
    Private Sub Calcular_Parcelamento()
        Dim vValor_Parcelas As Double
        Dim vValor_Financiado As Double
        Dim vValor_Final_Financiado As Double
        Dim vValor_Impresso As Double
        ' Payment condition 000001 is handled as a single payment: the whole total becomes the
        ' down payment and nothing is financed.
        If txt_id_cp.Text = "000001" Then
            txt_valor_entrada.Text = txt_total.Text
            txt_valor_parcela.Text = "0,00"
            txt_indice_financeiro.Text = "1,00"
            txt_valor_final_financiado.Text = "0,00"
        Else
            If txt_indice_financeiro.Text > 0 Then
                ' With an index of exactly 1 the total is split evenly. For example, a total of
                ' 1000 over 4 installments gives 250,00 each.
                If txt_indice_financeiro.Text = 1 Then
                    txt_valor_parcela.Text = txt_total.Text / txt_quantidade_parcela.Text

                    vValor_Parcelas = txt_valor_parcela.Text
                    txt_valor_parcela.Text = vValor_Parcelas.ToString("####0.00")

                    ' A positive down payment counts as one of the installments, so only count
                    ' minus 1 installments are added to it. For example, 250 × 3 + 250 = 1000.
                    If txt_valor_entrada.Text > 0 Then
                        txt_valor_final_financiado.Text = (txt_valor_parcela.Text * (txt_quantidade_parcela.Text - 1)) + txt_valor_entrada.Text
                    Else
                        txt_valor_final_financiado.Text = (txt_valor_parcela.Text * txt_quantidade_parcela.Text) + txt_valor_entrada.Text
                    End If

                    vValor_Final_Financiado = txt_valor_final_financiado.Text
                    txt_valor_final_financiado.Text = vValor_Final_Financiado.ToString("####0.00")
                Else
                    ' For any other positive index, the installment is the financed amount times
                    ' the index. For example, a total of 1000 with 200 down gives 800, and an
                    ' index of 0,35 gives 280; with 3 installments the final amount is 280 × 2 +
                    ' 200 = 760.
                    txt_valor_financiar.Text = (txt_total.Text - txt_valor_entrada.Text).ToString()

                    vValor_Financiado = txt_valor_financiar.Text
                    txt_valor_financiar.Text = vValor_Financiado.ToString("####0.00")

                    txt_valor_parcela.Text = txt_valor_financiar.Text * txt_indice_financeiro.Text

                    vValor_Impresso = txt_valor_parcela.Text
                    txt_valor_parcela.Text = vValor_Impresso.ToString("####0.00")

                    If txt_valor_entrada.Text > 0 Then
                        txt_valor_final_financiado.Text = (txt_valor_parcela.Text * (txt_quantidade_parcela.Text - 1)) + txt_valor_entrada.Text
                    Else
                        txt_valor_final_financiado.Text = (txt_valor_parcela.Text * txt_quantidade_parcela.Text) + txt_valor_entrada.Text
                    End If

                    vValor_Final_Financiado = txt_valor_final_financiado.Text
                    txt_valor_final_financiado.Text = vValor_Final_Financiado.ToString("####0.00")
                End If
            Else
                ' A zero or negative index puts the full total into both the down payment and the
                ' installment box.
                txt_valor_entrada.Text = txt_total.Text

                txt_valor_parcela.Text = txt_total.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' SoNumeros decides each key. When it returns 0, the key is marked handled and never reaches
    ''' the box.
    ''' </summary>
    Private Sub txt_valor_parcela_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_parcela.KeyPress
        Dim Keyascii As Short = CShort(Asc(e.KeyChar))
        Keyascii = SoNumeros(Keyascii)
        If Keyascii = 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' After the installment is typed by hand, only the final financed amount is recomputed, using
    ''' the same formula as Calcular_Parcelamento. The typed installment is kept and only
    ''' reformatted.
    ''' </summary>
    Private Sub txt_valor_parcela_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor_parcela.LostFocus
        Dim vValor_Desformatado As Double
        If txt_valor_entrada.Text > 0 Then
            txt_valor_final_financiado.Text = ((txt_quantidade_parcela.Text - 1) * (txt_valor_parcela.Text) + txt_valor_entrada.Text)
        Else
            txt_valor_final_financiado.Text = ((txt_valor_parcela.Text * txt_quantidade_parcela.Text) + txt_valor_entrada.Text)
        End If
        vValor_Desformatado = txt_valor_parcela.Text
        txt_valor_parcela.Text = vValor_Desformatado.ToString("#0.00")
        vValor_Desformatado = txt_valor_final_financiado.Text
        txt_valor_final_financiado.Text = vValor_Desformatado.ToString("#0.00")
    End Sub

    Private Sub txt_valor_entrada_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_entrada.KeyPress
        Dim Keyascii As Short = CShort(Asc(e.KeyChar))
        Keyascii = SoNumeros(Keyascii)
        If Keyascii = 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Unlike the installment box, leaving this box reruns Calcular_Parcelamento, which overwrites
    ''' any installment value typed earlier.
    ''' </summary>
    Private Sub txt_valor_entrada_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor_entrada.LostFocus
        Dim vValor_Desf As Double
        If txt_valor_entrada.Text > 0 Then
            vValor_Desf = txt_valor_entrada.Text
            txt_valor_entrada.Text = vValor_Desf.ToString("####0.00")
        End If
        Calcular_Parcelamento()
    End Sub
    ''' <summary>
    ''' Rebuilds the installment schedule from scratch. It writes one grid row and one summary
    ''' segment per installment, with the count taken from txt_quantidade_parcela.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' A failed conversion or date build stops the schedule and reports the error.
        On Error GoTo Falha_Parcelamento
        ' And evaluates both sides, so the down payment text is converted to a number even when
        ' the first condition is false.
        If txt_primeira_parcela.Text = "0" And txt_valor_entrada.Text = 0 Then
            MsgBox("Esta condição de pagamento exige que seja informada o valor de entrada.", MsgBoxStyle.Critical, "Falta de dados.")
            txt_valor_entrada.Focus()
            Exit Sub
        End If
        dbg_parcelamento.Rows.Clear()
        vDados_Parcelamento = ""
        vContador = 1
        ' The schedule starts from the date in dt_data_dia, which txt_dia_LostFocus may already
        ' have moved to the fixed day.
        vData_Vencimento = Format(dt_data_dia.Value, "dd/MM/yyyy")

        Dim vLinha As DataGridViewRow
        Dim vMes_Vencimento As String
        While vContador <= CInt(txt_quantidade_parcela.Text)
            If vContador = 1 Then
                ' The first row carries the down payment when there is one; otherwise it carries a
                ' regular installment.
                If txt_valor_entrada.Text > 0 Then
                    vValor_Parcelas = txt_valor_entrada.Text
                Else
                    vValor_Parcelas = txt_valor_parcela.Text
                End If

                ' The first due date is the picker date plus the offset in days, or today when the
                ' offset is 0. A fixed day then sets its day, a day above 28 clamped to the month's
                ' last day.
                If CInt(txt_primeira_parcela.Text) > 0 And txt_dia.Text = "" Then
                    vData_Vencimento = (vData_Vencimento.AddDays(CInt(txt_primeira_parcela.Text)))

                ElseIf CInt(txt_primeira_parcela.Text) = 0 And txt_dia.Text <> "" Then
                    vData_Vencimento = Format(Now(), "dd/MM/yyyy")
                    ' For example, a fixed day of 30 with a February due date gives day 28, and a
                    ' fixed day of 31 in a 31-day month is kept as 31.
                    If CInt(txt_dia.Text) > 28 Then
                        vMes_Vencimento = Month(vData_Vencimento)
                        If vMes_Vencimento = "2" Then
                            vData_Vencimento = "28/" & Format(vData_Vencimento, "MM-yyyy")
                        ElseIf vMes_Vencimento = "4" Or vMes_Vencimento = "6" Or vMes_Vencimento = "9" Or vMes_Vencimento = "11" Then
                            vData_Vencimento = "30/" & Format(vData_Vencimento, "MM-yyyy")
                        Else
                            vData_Vencimento = txt_dia.Text & "/" & Format(vData_Vencimento, "MM-yyyy")
                        End If
                    Else
                        vData_Vencimento = txt_dia.Text & "/" & Format(vData_Vencimento, "MM-yyyy")
                    End If
                ElseIf CInt(txt_primeira_parcela.Text) = 0 And txt_dia.Text = "" Then
                    vData_Vencimento = Format(Now(), "dd/MM/yyyy")
                ElseIf CInt(txt_primeira_parcela.Text) > 0 And txt_dia.Text <> "" Then
                    vData_Vencimento = (vData_Vencimento.AddDays(CInt(txt_primeira_parcela.Text)))

                    If CInt(txt_dia.Text) > 28 Then
                        vMes_Vencimento = Month(vData_Vencimento)
                        If vMes_Vencimento = "2" Then
                            vData_Vencimento = "28/" & Format(vData_Vencimento, "MM-yyyy")
                        ElseIf vMes_Vencimento = "4" Or vMes_Vencimento = "6" Or vMes_Vencimento = "9" Or vMes_Vencimento = "11" Then
                            vData_Vencimento = "30/" & Format(vData_Vencimento, "MM-yyyy")
                        Else
                            vData_Vencimento = txt_dia.Text & "/" & Format(vData_Vencimento, "MM-yyyy")
                        End If
                    Else
                        vData_Vencimento = txt_dia.Text & "/" & Format(vData_Vencimento, "MM-yyyy")
                    End If
                End If

            Else
                ' Later installments step forward from the previous due date: by txt_intervalo_cp
                ' days when no fixed day is set, or by one month otherwise.
                vValor_Parcelas = txt_valor_parcela.Text

                If txt_dia.Text = "" Then
                    vData_Vencimento = (vData_Vencimento.AddDays(CInt(txt_intervalo_cp.Text)))
                Else
                    ' The fixed day is reapplied after every month step. For example, with day 31,
                    ' moving a month on from the 31st of January lands on February's last day and
                    ' is clamped to 28. Moving on again from 28 lands in March, where the day is
                    ' set back to 31 instead of staying 28.
                    vData_Vencimento = vData_Vencimento.AddMonths(1)
                    If CInt(txt_dia.Text) > 28 Then
                        vMes_Vencimento = Month(vData_Vencimento)
                        If vMes_Vencimento = "2" Then
                            vData_Vencimento = "28/" & Format(vData_Vencimento, "MM-yyyy")
                        ElseIf vMes_Vencimento = "4" Or vMes_Vencimento = "6" Or vMes_Vencimento = "9" Or vMes_Vencimento = "11" Then
                            vData_Vencimento = "30/" & Format(vData_Vencimento, "MM-yyyy")
                        Else
                            vData_Vencimento = txt_dia.Text & "/" & Format(vData_Vencimento, "MM-yyyy")
                        End If
                    Else
                        vData_Vencimento = txt_dia.Text & "/" & Format(vData_Vencimento, "MM-yyyy")
                    End If
                End If
            End If

            vLinha = New DataGridViewRow
            vLinha.CreateCells(dbg_parcelamento)
            ' Padding is repeated on each pass but has no further effect once the id already has 9
            ' or more characters.
            txt_id_orcamento.Text = txt_id_orcamento.Text.PadLeft(9, "0"c)

            vLinha.Cells(0).Value = Format(vContador, "000")
            ' The amount is rounded to two decimals here, so the grid and the summary both show
            ' the rounded value.
            vValor_Parcelas = vValor_Parcelas.ToString("####0.00")
            vLinha.Cells(1).Value = Format(vValor_Parcelas, "###0.00")
            vData_Vencimento = Format(vData_Vencimento, "dd/MM/yyyy")
            vLinha.Cells(2).Value = vData_Vencimento

            ' Each installment appends a segment of the form R$.value - Vcto. dd/MM/yyyy followed
            ' by a slash, so the summary string ends with a slash.
            vDados_Parcelamento = vDados_Parcelamento & "R$." & vValor_Parcelas & " - Vcto. " & vData_Vencimento & "/"
            dbg_parcelamento.Rows.Add(vLinha)
            vContador = vContador + 1
        End While

        grp_parcelamento.Visible = True
        ' The panel is shown and moved to a fixed position on the form only after every row was
        ' added.
        grp_parcelamento.Location = New Point(12, 118)
        Exit Sub
Falha_Parcelamento:
        ' The grid and the summary are cleared together, so a failure partway through leaves no
        ' partial schedule behind.
        dbg_parcelamento.Rows.Clear()
        vDados_Parcelamento = ""
        MsgBox("Não foi possível gerar o parcelamento: " & Err.Description, MsgBoxStyle.Critical, "Erro.")


    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        grp_parcelamento.Visible = False
    End Sub
    ''' <summary>
    ''' Moves the dt_data_dia picker, which Button3 uses as the base date, to the chosen day of its
    ''' current month.
    ''' </summary>
    Private Sub txt_dia_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_dia.LostFocus
        Dim vMes_Vencimento As String

        ' Zero or a day above 31 is reported but not cleared. Other values move the picker to that day, clamped to
        ' 28 or 30 in short months.
        If txt_dia.Text = "00" Or txt_dia.Text = "0" OrElse (txt_dia.Text <> "" AndAlso CInt(txt_dia.Text) > 31) Then
            MsgBox("Valor inválido. O dia pode ser entre 1 e 31.", MsgBoxStyle.Information, "Informação")
        Else
            If txt_dia.Text <> "" Then
                If CInt(txt_dia.Text) > 28 Then
                    vMes_Vencimento = Month(dt_data_dia.Value)
                    If vMes_Vencimento = "2" Then
                        dt_data_dia.Value = "28/" & Format(dt_data_dia.Value, "MM-yyyy")
                    ElseIf vMes_Vencimento = "4" Or vMes_Vencimento = "6" Or vMes_Vencimento = "9" Or vMes_Vencimento = "11" Then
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
    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub
    ''' <summary>
    ''' Clears the architect id, then the order, product and client data, and finally reloads the
    ''' product grid, in that order.
    ''' </summary>
    Private Sub Rotina_Limpar()

        txt_id_arquiteto.Text = ""

        Call Limpar_Dados_Pedido()
        Call Limpar_Dados_Produto()
        Call Limpar_Dados_Cliente()
        Call Carregar_Grid_Produtos()
    End Sub

    Private Sub bt_pesq_atendimento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesq_atendimento.Click
        ' Records this form's name in the shared vNome_Formulario before opening the service
        ' search form as an MDI child.
        vNome_Formulario = "frm_cad_vendas"
        frm_cad_atendimento_pesq.MdiParent = frm_menu
        frm_cad_atendimento_pesq.Show()

    End Sub
    Private Sub dbg_produto_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_produto.CellContentDoubleClick
        ' The internal id of the item comes from column 0 of the selected grid row, and vPesquisa0
        ' keeps it after the lookup succeeds.
        vPesquisa0 = dbg_produto.Item(0, dbg_produto.CurrentRow.Index).Value

        TB = New Recordset
        ' A client-side cursor makes RecordCount available, which the check below depends on.
        TB.CursorLocation = CursorLocationEnum.adUseClient

        TB.Open("Select * from venda_b where id_interno = '" & CInt(vPesquisa0) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' On a match, the first record fills the product boxes, with the quantity and amounts
        ' formatted to two decimals.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            txt_id_interno.Text = vPesquisa0
            txt_id_produto.Text = TB.Fields("codigo_produto").Value
            txt_codigo_barras.Text = TB.Fields("codigo_barras_produto").Value
            cmb_produto.Text = TB.Fields("descricao_produto").Value
            txt_um.Text = TB.Fields("codigo_um").Value
            txt_quantidade.Text = Format(TB.Fields("quantidade").Value, "####0.00")
            txt_valor_unitario.Text = Format(TB.Fields("valor_final").Value, "####0.00")
            txt_valor_total_produto.Text = Format(TB.Fields("valor_total").Value, "####0.00")
            txt_descricao_produto.Text = TB.Fields("complemento").Value
            txt_caminho_imagem.Text = TB.Fields("caminho_imagem").Value
        Else
            MsgBox("Pesquisa não encontrada.", MsgBoxStyle.Critical, "Erro.")
            vPesquisa0 = ""
        End If
        ' The shared recordset is closed in both branches, so TB holds no open cursor once this
        ' handler ends.
        TB.Close()
    End Sub

    Private Sub bt_excluir_produto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir_produto.Click
        If txt_id_interno.Text <> "" Then
            ' vPesquisa0 is reused here to hold the answer from the confirmation box.
            vPesquisa0 = MsgBox("Deseja realmente excluir?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Pergunta")

            If vPesquisa0 = vbYes Then
                Conexao.Execute("delete from venda_b where id_interno = '" & CInt(txt_id_interno.Text) & "'")

                Carregar_Grid_Produtos()

                Somar_Pedido()
                Call Limpar_Dados_Produto()

                ' After the delete, the product grid is reloaded, the order is summed again, the
                ' product boxes are cleared, and the installment boxes are recalculated, in that
                ' order.
                Calcular_Parcelamento()
                cmb_produto.Focus()

            End If
        End If
    End Sub

End Class
