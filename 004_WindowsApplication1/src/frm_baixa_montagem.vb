''' <summary>
''' Windows form that closes out an assembly job (montagem). Leaving the id field pads the id and
''' loads the job's details, sale values and team commission rate, then works out the net value and
''' commission. Baixar_Montagem (F4 or the button) writes the results to the montagem row and marks
''' the sale item finished, and the whole sale too when chk_montagem_total is checked. Rotina_limpar
''' (F5 or the button) resets the inputs. All reads and writes go through the shared Conexao with
''' SQL built from text, and each value is passed through Sql_Texto.
''' </summary>
Public Class frm_baixa_montagem

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()

    End Sub

    Private Sub frm_baixa_montagem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Baixar_Montagem()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Doubles each backslash and each single quote so the value can sit inside a quoted SQL
    ''' literal, e.g. O'Brien becomes O''Brien. Backslashes are done first, so the doubled quotes
    ''' are not touched again.
    ''' </summary>
    Private Function Sql_Texto(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    Private Sub Baixar_Montagem()
        ' If an id was typed but never loaded (for example, F4 pressed while still in the field),
        ' the lookup runs here first so the item id and amounts are filled in.
        If txt_id_montagem.Text <> "" And txt_id_interno.Text = "" Then
            txt_id_montagem_LostFocus(txt_id_montagem, System.EventArgs.Empty)
        End If
        ' Nothing is written unless both ids are present, but the fields are still cleared below
        ' either way.
        If txt_id_montagem.Text <> "" And txt_id_interno.Text <> "" Then

            ' Amounts are shown with a decimal comma ("0,00"), so the comma becomes a dot before
            ' going into SQL. Each save also sets pago_comissao back to 'Nao'.
            sql = "update montagem set erro_montador = '" & Sql_Texto(txt_erro_montador.Text) & "', erro_transporte = '" & Sql_Texto(txt_erro_transporte.Text) & "', erro_projeto = '" & Sql_Texto(txt_erro_projeto.Text) & "', erro_fabrica = '" & Sql_Texto(txt_erro_fabrica.Text) & "', valor_bruto = '" & Sql_Texto(Replace(txt_valor_bruto.Text, ",", ".")) & "', valor_liquido = '" & Sql_Texto(Replace(txt_valor_liquido.Text, ",", ".")) & "', comissao = '" & Sql_Texto(Replace(txt_valor_comissao.Text, ",", ".")) & "', pago_comissao = 'Nao', observacao_termino = '" & Sql_Texto(txt_observacao_termino.Text) & "', data_termino_montagem = '" & Format(dt_termino_montagem.Value, "yyyy-MM-dd") & "', perc_comissao = '" & Sql_Texto(Replace(txt_perc_comissao.Text, ",", ".")) & "' WHERE id_montagem = '" & Sql_Texto(txt_id_montagem.Text) & "'"
            Conexao.Execute(sql)

            ' This item uses dt_termino_montagem, as montagem and venda_a do.
            sql = "update venda_b set servico_terminado = 'Sim', data_montagem_terminada = '" & Format(dt_termino_montagem.Value, "yyyy-MM-dd") & "' where id_interno = '" & CInt(txt_id_interno.Text) & "'"
            Conexao.Execute(sql)

            ' The sale header is marked finished only when the user says this item completes the
            ' whole assembly. Otherwise only the venda_b item is closed.
            If chk_montagem_total.Checked = True Then
                sql = "update venda_a set data_montagem_terminada = '" & Format(dt_termino_montagem.Value, "yyyy-MM-dd") & "', servico_terminado = 'Sim' where id_venda = '" & Sql_Texto(txt_id_venda.Text) & "'"
                Conexao.Execute(sql)
            End If
        End If
        ' Clearing both ids ensures the next F4 cannot repeat this update until a new id is typed.
        txt_id_montagem.Text = ""
        txt_id_interno.Text = ""
        txt_id_montagem.Focus()
        Rotina_limpar()
    End Sub

    ''' <summary>
    ''' Resets the amount and detail fields but leaves the montagem id, txt_cliente and the end date
    ''' as they are.
    ''' </summary>
    Private Sub Rotina_limpar()
        txt_valor_bruto.Text = "0,00"
        txt_valor_liquido.Text = "0,00"
        txt_perc_comissao.Text = "0,00"
        txt_valor_comissao.Text = "0,00"
        txt_erro_montador.Text = ""
        txt_erro_transporte.Text = ""
        txt_erro_projeto.Text = ""
        txt_erro_fabrica.Text = ""
        txt_id_venda.Text = ""
        txt_id_interno.Text = ""
        txt_equipe.Text = ""
        txt_observacao_termino.Text = ""
        txt_id_montagem.Focus()
    End Sub
    Private Sub bt_baixar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_baixar.Click
        Baixar_Montagem()
    End Sub

    Private Sub txt_id_montagem_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_montagem.LostFocus
        If txt_id_montagem.Text <> "" Then
            ' Ids are stored as 9 digits, so "123" becomes "000000123" before the query.
            txt_id_montagem.Text = txt_id_montagem.Text.PadLeft(9, "0")
            TB = New ADODB.Recordset
            With TB
                .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                .Open("Select * from montagem where id_montagem = '" & Sql_Texto(txt_id_montagem.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If .RecordCount > 0 Then
                    ' Once reached, this stays in effect until the sub ends, so later failures
                    ' (null fields, the CInt conversions, division by zero) are skipped; the fields
                    ' read here are cleared first, so a null one is left blank.
                    txt_cliente.Text = ""
                    txt_id_interno.Text = ""
                    txt_id_venda.Text = ""
                    txt_equipe.Text = ""
                    txt_erro_montador.Text = ""
                    txt_erro_transporte.Text = ""
                    txt_erro_projeto.Text = ""
                    txt_erro_fabrica.Text = ""
                    txt_observacao_termino.Text = ""
                    On Error Resume Next
                    txt_cliente.Text = .Fields("nome_cliente").Value
                    txt_id_interno.Text = .Fields("item").Value
                    txt_id_venda.Text = .Fields("id_venda").Value
                    txt_equipe.Text = .Fields("id_equipe").Value
                    txt_erro_montador.Text = .Fields("erro_montador").Value
                    txt_erro_transporte.Text = .Fields("erro_transporte").Value
                    txt_erro_projeto.Text = .Fields("erro_projeto").Value
                    txt_erro_fabrica.Text = .Fields("erro_fabrica").Value
                    txt_observacao_termino.Text = .Fields("observacao_termino").Value

                End If
                .Close()
            End With

            TB = New ADODB.Recordset
            With TB
                .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' Val gives 0 for an empty or non-numeric item, so this lookup still runs (with
                ' '0') when the montagem row was not found.
                .Open("Select * from venda_b where id_interno = '" & CInt(Val(txt_id_interno.Text)) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
                If .RecordCount > 0 Then
                    ' If no venda_b row exists, txt_valor_bruto keeps whatever it showed before.
                    txt_valor_bruto.Text = Format(.Fields("valor_total").Value, "##0.00")
                End If
                .Close()

                ' The totals are reset so that when no venda_a row is found, the ratio stays 0 and
                ' the net value becomes 0,00.
                vSoma_Total = 0
                vSoma1 = 0
                vSoma2 = 0
                vSoma3 = 0
                vSoma4 = 0
                vSoma5 = 0

                TB = New ADODB.Recordset
                With TB
                    .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    .Open("Select * from venda_a where id_venda = '" & Sql_Texto(txt_id_venda.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If .RecordCount > 0 Then
                        vSoma_Total = .Fields("total_geral").Value
                        vSoma1 = .Fields("corrigir_valor").Value
                        vSoma2 = .Fields("valor_entrada").Value
                        vSoma3 = .Fields("coeficiente_cp").Value
                        ' vSoma4 is the financed amount divided by the coefficient, plus the down
                        ' payment when there is one. Example: 1200 / 1.2 + 0 = 1000.
                        If vSoma2 = 0 Then
                            vSoma4 = vSoma1 / vSoma3
                        Else
                            vSoma4 = vSoma1 / vSoma3 + vSoma2
                        End If
                        ' The ratio is the share of the sale total that is actually received. With
                        ' a total of 1250, 1000 / 1250 = 0.8.
                        vSoma5 = (vSoma4 / vSoma_Total)
                    End If
                    .Close()
                End With

                ' The net value scales the item's gross value by that ratio, so a gross of 500
                ' with 0.8 gives 400,00.
                txt_valor_liquido.Text = Format(CDbl(txt_valor_bruto.Text) * vSoma5, "##0.00")
            End With

            TBPesq = New ADODB.Recordset
            With TBPesq
                .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' The commission rate comes from the team's user record: equipe_montagem gives
                ' id_usuario, and usuario gives comissao. If either row is missing, the previous
                ' percentage stays.
                .Open("select * from equipe_montagem where id_equipe = '" & Sql_Texto(txt_equipe.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If .RecordCount > 0 Then
                    .MoveFirst()

                    TBPesq1 = New ADODB.Recordset
                    With TBPesq1
                        .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        .Open("Select * from usuario where id_usuario = '" & TBPesq.Fields("id_usuario").Value & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If .RecordCount > 0 Then
                            .MoveFirst()
                            txt_perc_comissao.Text = Format(TBPesq1.Fields("comissao").Value, "#0.00")
                        End If
                        .Close()
                    End With

                End If
                .Close()

                ' The commission is the net value times the percentage, so 400,00 at 5,00% gives
                ' 20,00. It depends on the net value computed above.
                txt_valor_comissao.Text = Format(CDbl(txt_valor_liquido.Text) * (CDbl(txt_perc_comissao.Text) / 100), "##0.00")

            End With
        End If

    End Sub

    Private Sub frm_baixa_montagem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is swallowed and turned into Tab, so pressing Enter moves to the next field and
        ' fires the id field's LostFocus lookup.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_limpar()
    End Sub
End Class
