' Handles lookups and item entry on the sales form. When the payment-form, payment-condition,
' client or product combo loses focus, its text is matched against the matching table and the
' row's fields are copied into text boxes and form-level variables. Each lookup sets TB to a new
' client-side ADODB recordset on Conexao, reads it and closes it, so a helper such as
' Atualizar_Form_Produto must run while its caller still has TB open. Combo text has backslashes
' and single quotes doubled before it is put into the SQL. The payment-condition lookup also
' decides which installment fields are editable, and adding an item checks the order header before
' saving and recomputing totals and installments.
Imports ADODB
Imports CrystalDecisions.Shared
Imports System.Windows.Forms.DialogResult
Imports SyroVo
Imports System.Data.OleDb

Partial Public Class frm_cad_vendas
    Inherits System.Windows.Forms.Form

    Private Sub cmb_fp_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_fp.GotFocus
        ' Alt+Down opens the combo's drop-down list as soon as it gets focus. The same pattern is
        ' used for the payment-condition and client combos.
        SendKeys.Send("%{DOWN}")
    End Sub
    Private Sub cmb_fp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_fp.LostFocus
        pesquisar_fp()
    End Sub

    ''' <summary>
    ''' Fills the form-level accounting variables, the payment-form id and the financial flag label
    ''' from the forma_pagamento row whose description equals the combo text.
    ''' </summary>
    Private Sub pesquisar_fp()

        ' Everything is cleared first, so an empty combo, a description that is not found, or a
        ' failed query leaves no values from the previous payment form.
        vId_Historico_Conta = ""
        vDescricao_Historico = ""
        vD_C = ""
        vId_Conta_Contabil = ""
        vDescricao_Conta_Contabil = ""
        vLancar_Balancete = ""
        vTipo_Despesa = ""
        txt_id_fp.Text = ""
        lbl_lancar_financeiro.Text = ""

        ' Resume Next means a field that cannot be assigned is skipped and the remaining fields
        ' are still read. Only a failed Open is caught, through the explicit Err.Number check that
        ' jumps to erro.
        On Error Resume Next

        If cmb_fp.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from forma_pagamento where descricao_fp = '" & Replace(Replace(cmb_fp.Text, "\", "\\"), "'", "''") & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If Err.Number <> 0 Then
                GoTo erro
            End If
            If TB.RecordCount > 0 Then
                txt_id_fp.Text = TB.Fields("id_fp").Value
                lbl_lancar_financeiro.Text = TB.Fields("movimenta_financeiro").Value
                vId_Historico_Conta = TB.Fields("id_historico_conta").Value
                vDescricao_Historico = TB.Fields("descricao_historico").Value
                vD_C = TB.Fields("d_c").Value
                vId_Conta_Contabil = TB.Fields("Id_Conta_Contabil").Value
                vDescricao_Conta_Contabil = TB.Fields("Descricao_Conta_Contabil").Value
                vLancar_Balancete = TB.Fields("Lancar_Balancete").Value
                vTipo_Despesa = TB.Fields("tipo_despesa").Value
            Else
                ' Focus is sent back to the combo so the user must pick a valid payment form
                ' before moving on.
                MsgBox("Forma de pagamento não encontrada.", MsgBoxStyle.Critical, "Erro.")
                cmb_fp.Focus()
            End If
            TB.Close()
        End If

        On Error GoTo 0
        Exit Sub
erro:
        MsgBox("Erro na pesquisa do registro.", MsgBoxStyle.Critical, "Erro.")
    End Sub

    Private Sub cmb_cp_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_cp.GotFocus
        SendKeys.Send("%{DOWN}")
    End Sub
    ''' <summary>
    ''' Loads the payment condition's id, coefficient, installment count, interval and
    ''' first-installment value, then sets which of the entry, installment and day fields can be
    ''' edited.
    ''' </summary>
    Private Sub cmb_cp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_cp.LostFocus

        On Error GoTo erro

        If cmb_cp.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from condicao_pagamento where descricao_cp = '" & Replace(Replace(cmb_cp.Text, "\", "\\"), "'", "''") & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_id_cp.Text = TB.Fields("id_cp").Value
                txt_indice_financeiro.Text = TB.Fields("coeficiente_cp").Value
                txt_quantidade_parcela.Text = TB.Fields("quantidade_parcela_cp").Value
                txt_intervalo_cp.Text = TB.Fields("intervalo_cp").Value
                txt_primeira_parcela.Text = TB.Fields("primeira_parcela_cp").Value

                ' The condition with id 000001 takes only a down payment: the installment value is
                ' zeroed and locked, and the day field is cleared.
                If txt_id_cp.Text = "000001" Then
                    txt_valor_entrada.Enabled = True
                    txt_valor_parcela.Enabled = False
                    txt_valor_parcela.Text = "0,00"
                    txt_dia.Enabled = False
                    txt_dia.Text = ""
                Else
                    ' For any other condition, a nonzero first installment with a nonzero count
                    ' locks and zeroes the down payment. A zero first installment with a nonzero
                    ' count zeroes the down payment but leaves all three fields editable. A zero
                    ' count leaves the enabled states unchanged. If CInt fails, control goes to
                    ' erro.
                    If CInt(txt_primeira_parcela.Text) > 0 And CInt(txt_quantidade_parcela.Text) > 0 Then
                        txt_dia.Enabled = True
                        txt_valor_parcela.Enabled = True
                        txt_valor_entrada.Enabled = False
                        txt_valor_entrada.Text = "0,00"
                    Else
                        If CInt(txt_primeira_parcela.Text) = 0 And CInt(txt_quantidade_parcela.Text) > 0 Then
                            txt_valor_entrada.Text = "0,00"
                            txt_valor_parcela.Enabled = True
                            txt_valor_entrada.Enabled = True
                            txt_dia.Enabled = True
                        End If
                    End If
                End If

                If txt_id_cp.Text = "000001" Then
                    txt_valor_financiar.Text = "0,00"
                End If

                ' This compares text with numbers through implicit conversion. For example, a down
                ' payment of 150,00 with a first installment of 0 is reset to 0,00. That case
                ' arises when the count is 0, and also for id 000001.
                If txt_valor_entrada.Text > 0 And txt_primeira_parcela.Text = 0 Then
                    txt_valor_entrada.Text = "0,00"
                End If

                ' Installments are recomputed from the fields just loaded, so this call must come
                ' after the condition's values are copied into the form.
                Calcular_Parcelamento()

            Else
                MsgBox("Condição de pagamento não encontrada.", MsgBoxStyle.Critical, "Erro")
            End If

            TB.Close()
        End If

        On Error GoTo 0
        Exit Sub
erro:
        MsgBox("Erro na pesquisa do registro.", MsgBoxStyle.Critical, "Erro")
    End Sub


    Private Sub cmb_cliente_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_cliente.GotFocus
        SendKeys.Send("%{DOWN}")
    End Sub
    ''' <summary>
    ''' Copies the chosen client's address, contacts, documents, credit limit, delivery address and
    ''' condominium into the form, then warns if the client has an open credit in accounts
    ''' receivable.
    ''' </summary>
    Private Sub cmb_cliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_cliente.LostFocus
        On Error GoTo erro

        If cmb_cliente.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from cliente where razao_social = '" & Replace(Replace(cmb_cliente.Text, "\", "\\"), "'", "''") & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then

                TB.MoveFirst()

                txt_cliente.Text = TB.Fields("id_cliente").Value
                txt_endereco_cliente.Text = TB.Fields("endereco").Value & ", " & TB.Fields("numero").Value
                ' Appending "" turns a DBNull field into an empty string before it is assigned.
                ' The id and the street line are assigned without this.
                txt_bairro_cliente.Text = TB.Fields("bairro").Value & ""
                txt_cidade_cliente.Text = TB.Fields("cidade").Value & ""
                txt_uf_cliente.Text = TB.Fields("uf").Value & ""
                txt_telefone_cliente.Text = TB.Fields("telefone_1").Value & ""
                txt_celular_cliente.Text = TB.Fields("celular").Value & ""
                txt_cpf_cliente.Text = TB.Fields("cnpj").Value & ""
                txt_rg_cliente.Text = TB.Fields("ie_rg").Value & ""
                txt_limite_cliente.Text = Format(TB.Fields("limite_cobranca").Value, "####0.00")
                txt_endereco_entrega.Text = TB.Fields("endereco_entrega").Value & ""
                txt_id_condominio.Text = TB.Fields("ind_codigo").Value & ""
                txt_nome_condominio.Text = TB.Fields("nome_condominio").Value & ""
            Else
                ' An unknown name clears the id and the delivery address here.
                ' Limpar_Dados_Cliente clears the remaining detail boxes.
                txt_cliente.Text = ""
                txt_endereco_entrega.Text = ""
                Limpar_Dados_Cliente()
            End If
            TB.Close()

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The credit check also runs when the client was not found, in which case it queries
            ' with an empty id. It matches only rows whose id_parcela is CRE and whose status is
            ' Aberto.
            TB.Open("select * from ct_rec where id_parcela = 'CRE' AND ID_CLIENTE = '" & Replace(Replace(txt_cliente.Text, "\", "\\"), "'", "''") & "' and status = 'Aberto'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                MsgBox("Este cliente possui crédito no contas a receber.", MsgBoxStyle.Information, "Informação de crédito.")
            End If
            TB.Close()

        End If

        On Error GoTo 0
        Exit Sub
erro:
        MsgBox("Erro na pesquisa do registro.", MsgBoxStyle.Critical, "Erro.")
        ' Closes the recordset only if the failure happened while it was still open.
        If TB.State = ADODB.ObjectStateEnum.adStateOpen Then TB.Close()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        grp_cliente.Visible = False
    End Sub
    Private Sub bt_ver_dados_cliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_ver_dados_cliente.Click
        ' The architect id is refreshed before the client details panel is shown at its fixed
        ' position.
        Carregar_ID_Arquiteto()
        grp_cliente.Visible = True
        grp_cliente.Location = New Point(180, 67)
    End Sub
    ''' <summary>
    ''' Takes id_arquiteto from the first atendimento row whose client name equals the combo text.
    ''' If no row matches, the previous id stays in the box. There is no error handler here.
    ''' </summary>
    Private Sub Carregar_ID_Arquiteto()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("select id_arquiteto from atendimento where nome_cliente = '" & Replace(Replace(cmb_cliente.Text, "\", "\\"), "'", "''") & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            txt_id_arquiteto.Text = TB.Fields("id_arquiteto").Value
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Resets the whole order header. Money fields become "0,00" and counts become "0", so they
    ''' never stay blank. The payment-form variables are cleared in the same way as in pesquisar_fp.
    ''' </summary>
    Private Sub Limpar_Dados_Pedido()

        cmb_usuario.Text = ""
        txt_usuario.Text = ""
        txt_usuario_2.Text = ""
        txt_usuario_3.Text = ""
        txt_captador.Text = ""
        cmb_usuario_2.Text = ""
        cmb_usuario_3.Text = ""
        cmb_captador.Text = ""
        txt_id_orcamento.Text = ""
        txt_id_venda.Text = ""
        cmb_ccusto.Text = ""
        txt_ccusto.Text = ""
        txt_cliente.Text = ""
        cmb_cliente.Text = ""
        txt_id_fp.Text = ""
        cmb_fp.Text = ""
        vId_Historico_Conta = ""
        vDescricao_Historico = ""
        vD_C = ""
        vId_Conta_Contabil = ""
        vDescricao_Conta_Contabil = ""
        vLancar_Balancete = ""
        lbl_lancar_financeiro.Text = ""
        vTipo_Despesa = ""
        txt_id_cp.Text = ""
        cmb_cp.Text = ""
        txt_atendimento.Text = ""
        txt_sub_total.Text = "0,00"
        txt_desconto.Text = "0,00"
        txt_total.Text = "0,00"
        txt_mensagem.Text = ""
        txt_valor_entrada.Text = "0,00"
        txt_valor_financiar.Text = "0,00"
        txt_indice_financeiro.Text = "0,00"
        txt_valor_parcela.Text = "0,00"
        txt_valor_final_financiado.Text = "0,00"
        txt_intervalo_cp.Text = "0"
        txt_quantidade_parcela.Text = "0"
        txt_primeira_parcela.Text = "0"
        txt_observacao.Text = ""
        txt_endereco_entrega.Text = ""
        txt_id_arquiteto.Text = ""

    End Sub
    ''' <summary>
    ''' Clears only the detail boxes. The client id and the delivery address are cleared separately
    ''' by the callers that need it.
    ''' </summary>
    Private Sub Limpar_Dados_Cliente()
        txt_endereco_cliente.Text = ""
        txt_bairro_cliente.Text = ""
        txt_cidade_cliente.Text = ""
        txt_uf_cliente.Text = ""
        txt_telefone_cliente.Text = ""
        txt_celular_cliente.Text = ""
        txt_cpf_cliente.Text = ""
        txt_rg_cliente.Text = ""
        txt_limite_cliente.Text = ""
        txt_id_condominio.Text = ""
        txt_nome_condominio.Text = ""
    End Sub
    ''' <summary>
    ''' Quantity and price become empty rather than "0,00", so Calcular_Valor_Produto leaves the
    ''' total alone until both are entered again. The product cost center and the displayed picture
    ''' are not reset here.
    ''' </summary>
    Private Sub Limpar_Dados_Produto()
        txt_id_interno.Text = ""
        txt_id_produto.Text = ""
        txt_codigo_barras.Text = ""
        cmb_produto.Text = ""
        txt_quantidade.Text = ""
        txt_valor_unitario.Text = ""
        txt_valor_total_produto.Text = ""
        txt_descricao_produto.Text = ""
        txt_um.Text = ""
        txt_valor_fixo.Text = "0,00"
        txt_valor_custo.Text = "0,00"
        txt_margem_atacado.Text = "0,00"
        txt_margem_varejo.Text = "0,00"
        txt_peso_unitario_bruto.Text = "0,00"
        txt_peso_unitario_liquido.Text = "0,00"
        txt_id_familia.Text = ""
        txt_id_subfamilia.Text = ""
        txt_caminho_imagem.Text = ""
    End Sub

    Private Sub cmb_produto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_produto.LostFocus

        On Error GoTo erro

        ' The warranty is cleared before the lookup, so a product that is not found leaves it
        ' empty.
        vGarantia = ""

        If cmb_produto.Text <> "" Then

            ' The quantity defaults to 1,00 and the price and total are zeroed before the row is
            ' read. A product that is not found keeps these defaults.
            txt_quantidade.Text = "1,00"
            txt_valor_unitario.Text = "0,00"
            txt_valor_total_produto.Text = "0,00"

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from produto where descricao = '" & Replace(Replace(cmb_produto.Text, "\", "\\"), "'", "''") & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' Atualizar_Form_Produto reads the recordset opened just above, so it has to run
                ' before TB.Close.
                Atualizar_Form_Produto()
                Calcular_Medidas()
            End If
            TB.Close()
        End If

        On Error GoTo 0
        Exit Sub
erro:
        MsgBox("Erro na pesquisa do registro.", MsgBoxStyle.Critical, "Erro.")

    End Sub
    ''' <summary>
    ''' Copies the current TB row into the product fields. Resume Next lets a field that cannot be
    ''' assigned be skipped without stopping the rest. valor_varejo supplies both the editable unit
    ''' price and the fixed reference value.
    ''' </summary>
    Private Sub Atualizar_Form_Produto()
        On Error Resume Next
        txt_id_produto.Text = TB.Fields("id_produto").Value
        txt_codigo_barras.Text = TB.Fields("codigo_barras").Value
        cmb_produto.Text = TB.Fields("descricao").Value
        txt_valor_unitario.Text = Format(TB.Fields("valor_varejo").Value, "####0.00")
        txt_um.Text = TB.Fields("unidade_medida").Value
        txt_valor_fixo.Text = Format(TB.Fields("valor_varejo").Value, "####0.00")
        txt_valor_custo.Text = Format(TB.Fields("valor_custo").Value, "####0.00")
        txt_margem_atacado.Text = Format(TB.Fields("perc_atacado").Value, "####0.00")
        txt_margem_varejo.Text = Format(TB.Fields("perc_varejo").Value, "####0.00")
        txt_peso_unitario_bruto.Text = Format(TB.Fields("peso_bruto").Value, "####0.00")
        txt_peso_unitario_liquido.Text = Format(TB.Fields("peso_liquido").Value, "####0.00")
        txt_id_familia.Text = TB.Fields("familia").Value
        txt_id_subfamilia.Text = TB.Fields("sub_familia").Value
        txt_ccusto_produto.Text = TB.Fields("id_ccusto").Value

        ' The picture is replaced only when a path is stored. An empty path keeps the previous
        ' product's picture and path on screen.
        If TB.Fields("caminho_imagem").Value <> "" Then
            txt_caminho_imagem.Text = TB.Fields("caminho_imagem").Value
            Dim vImagemAnterior As Image = pct_caminho_imagem.Image
            pct_caminho_imagem.Image = Image.FromFile("c:\renvavo\biblioteca_img\" & txt_caminho_imagem.Text)
            ' The old image is disposed only after the new one is shown. If FromFile fails under
            ' Resume Next, the box still holds the old image, and this identity check keeps it
            ' from being disposed.
            If vImagemAnterior IsNot Nothing AndAlso vImagemAnterior IsNot pct_caminho_imagem.Image Then vImagemAnterior.Dispose()
        End If

        vGarantia = TB.Fields("garantia").Value

    End Sub

    ''' <summary>
    ''' Multiplies price by quantity and stores two decimals. For example, 12,50 × 2 gives 25,00.
    ''' Nothing is computed if either box is empty.
    ''' </summary>
    Private Sub Calcular_Valor_Produto()
        If txt_valor_unitario.Text <> "" And txt_quantidade.Text <> "" Then
            txt_valor_total_produto.Text = Format(CDbl(txt_valor_unitario.Text) * CDbl(txt_quantidade.Text), "####0.00")
        End If
    End Sub
    Private Sub txt_quantidade_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_quantidade.KeyPress
        Dim tecla As Short
        tecla = Asc(e.KeyChar)
        ' When SoNumeros returns 0, setting Handled discards the keystroke so it never reaches the
        ' box.
        tecla = SoNumeros(tecla)
        If tecla = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txt_quantidade_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_quantidade.LostFocus
        ' An empty quantity leaves the total unchanged.
        If txt_quantidade.Text <> "" Then
            ' A zero or negative quantity is replaced by 1,00, and the total is recalculated.
            If CDbl(txt_quantidade.Text) > 0 Then
                Calcular_Valor_Produto()
            Else
                txt_quantidade.Text = "1,00"
                Calcular_Valor_Produto()
            End If
        End If
    End Sub
    Private Sub txt_valor_unitario_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_unitario.KeyPress
        Dim tecla As Short
        tecla = Asc(e.KeyChar)
        tecla = SoNumeros(tecla)
        If tecla = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txt_valor_unitario_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor_unitario.LostFocus
        If txt_valor_unitario.Text <> "" Then
            ' Rewrites the typed value with two decimals before it is checked. For example, 7
            ' becomes 7,00.
            txt_valor_unitario.Text = CDbl(txt_valor_unitario.Text).ToString("#0.00")
            If CDbl(txt_valor_unitario.Text) > 0.0 Then
                Calcular_Valor_Produto()
            Else
                ' After a zero price, the message is shown but the previous total is kept and
                ' focus is not moved back.
                MsgBox("Informe um valor maior que 0 ( zero ).", MsgBoxStyle.Critical, "Erro.")
            End If
        Else
            MsgBox("Informe o valor que o produto será vendido.", MsgBoxStyle.Critical, "Erro.")
        End If
    End Sub

    ''' <summary>
    ''' Saves the item after checking, in order: payment condition, client, user, quote id, cost
    ''' center, product, a numeric quantity above zero and a numeric total above zero. Focus goes to
    ''' the first field that failed.
    ''' </summary>
    Private Sub bt_adicionar_produto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_adicionar_produto.Click

        If txt_id_cp.Text = "" Then
            MsgBox("Informe condição de pagamento.", MsgBoxStyle.Information, "Informação.")
            Exit Sub
        End If

        If txt_cliente.Text <> "" Then
            If txt_usuario.Text <> "" Then
                If txt_id_orcamento.Text <> "" Then
                    If txt_ccusto.Text <> "" Then
                        If txt_id_produto.Text <> "" And cmb_produto.Text <> "" Then
                            ' AndAlso keeps CDbl from running on non-numeric text.
                            If IsNumeric(txt_quantidade.Text) AndAlso CDbl(txt_quantidade.Text) > 0 Then
                                If IsNumeric(txt_valor_total_produto.Text) AndAlso CDbl(txt_valor_total_produto.Text) > 0 Then
                                    ' If saving fails, the method stops with the grid, totals and
                                    ' product fields untouched. On success, the grid is reloaded,
                                    ' the order is re-summed, the product fields are cleared and
                                    ' installments are recomputed for the new total. Focus then
                                    ' goes to the barcode box for the next item.
                                    If Not Gravar_Produtos() Then Exit Sub
                                    Carregar_Grid_Produtos()
                                    Somar_Pedido()
                                    Limpar_Dados_Produto()
                                    Calcular_Parcelamento()
                                    txt_codigo_barras.Focus()
                                Else
                                    MsgBox("Informe o valor unitário do produto.", MsgBoxStyle.Critical, "Erro.")
                                    txt_valor_unitario.Focus()
                                End If
                            Else
                                MsgBox("Informa a quantidade do produto.", MsgBoxStyle.Critical, "Erro.")
                                txt_quantidade.Focus()
                            End If
                        Else
                            MsgBox("Escolha o produto a ser vendido.", MsgBoxStyle.Critical, "Erro.")
                            cmb_produto.Focus()
                        End If
                    Else
                        MsgBox("Escolha o centro de custo.", MsgBoxStyle.Critical, "Erro.")
                        cmb_ccusto.Focus()
                    End If
                Else
                    MsgBox("ID do orçamento nao gerado.", MsgBoxStyle.Critical, "Erro.")
                    cmb_usuario.Focus()
                End If
            Else
                MsgBox("Usuário não informado.", MsgBoxStyle.Critical, "Erro.")
                cmb_usuario.Focus()
            End If
        Else
            MsgBox("Cliente não informado.", MsgBoxStyle.Information, "Erro")
            cmb_cliente.Focus()
        End If

    End Sub

End Class
