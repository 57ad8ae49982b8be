' Adds product lines to a quote or sale on this form and keeps the form in step with the database.
' The add-product click handler checks the header and product fields in a fixed order. When all
' checks pass, it calls Gravar_Produtos to write the line into venda_b. It then reloads the grid
' and the totals from that table, clears the product inputs and recalculates the installments.
' Gravar_Produtos, Carregar_Grid_Produtos and Somar_Pedido share the sql string and the TB
' recordset, and all of them select rows by txt_id_orcamento. The save button passes through to
' the sale-saving routine only when a quote or sale option is selected.
Imports ADODB

Partial Public Class frm_cad_vendas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each check is nested inside the one before it, so only the first failing check shows its
    ''' message and moves focus. The refresh steps read venda_b back, so they must run after the
    ''' insert. Limpar_Dados_Produto runs after them because the insert reads the very fields it
    ''' clears.
    ''' </summary>
    Private Sub bt_adicionar_produto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_adicionar_produto.Click

        ' The payment condition is checked before anything else, so it is reported even when the
        ' customer is also missing.
        If txt_id_cp.Text = "" Then
            MsgBox("Informe condição de pagamento.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Informação.")
            Exit Sub
        End If


        If txt_cliente.Text <> "" Then

            If txt_usuario.Text <> "" Then


                If txt_id_orcamento.Text <> "" Then

                    If txt_ccusto.Text <> "" Then

                        If txt_id_produto.Text <> "" And cmb_produto.Text <> "" Then

                            ' AndAlso keeps CDbl from running on text that is not numeric. For
                            ' example, "abc" stops at IsNumeric, while "0" passes IsNumeric and
                            ' then fails the greater-than-zero test.
                            If IsNumeric(txt_quantidade.Text) AndAlso CDbl(txt_quantidade.Text) > 0 Then

                                ' This test reads the line total, but a zero or non-numeric total
                                ' is reported against the unit-price box.
                                If IsNumeric(txt_valor_total_produto.Text) AndAlso CDbl(txt_valor_total_produto.Text) > 0 Then


                                    ' On failure the error has already been shown, and the inputs
                                    ' are left filled so the user can try again.
                                    If Not Gravar_Produtos() Then Exit Sub
                                    Call Carregar_Grid_Produtos()
                                    Call Somar_Pedido()
                                    Call Limpar_Dados_Produto()

                                    ' Installments are recalculated last, after the totals boxes
                                    ' have been refreshed.
                                    Call Calcular_Parcelamento()

                                    txt_codigo_barras.Focus()

                                Else
                                    MsgBox("Informe o valor unitário do produto.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Erro.")
                                    txt_valor_unitario.Focus()
                                End If
                            Else
                                MsgBox("Informa a quantidade do produto.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Erro.")
                                txt_quantidade.Focus()
                            End If
                        Else
                            MsgBox("Escolha o produto a ser vendido.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Erro.")
                            cmb_produto.Focus()
                        End If

                    Else
                        MsgBox("Escolha o centro de custo.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Erro.")
                        cmb_ccusto.Focus()
                    End If

                Else
                    MsgBox("ID do orçamento nao gerado.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Erro.")
                    cmb_usuario.Focus()
                End If


            Else
                MsgBox("Usuário não informado.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Erro.")
                cmb_usuario.Focus()
            End If

        Else
            MsgBox("Cliente não informado.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Erro")
            cmb_cliente.Focus()
        End If


    End Sub

    Private Function Gravar_Produtos() As Boolean
        ' Any runtime error jumps to Trata_Erro. That includes a non-numeric weight or cost in the
        ' multiplications below, a failed insert or a failed delete. If the error comes before the
        ' return value is set, the function returns False by default.
        On Error GoTo Trata_Erro

        ' An empty txt_id_interno means a new line. Any other value marks an edit of the existing
        ' row with that id.
        If txt_id_interno.Text = "" Then

            ' Besides the bound values, the new row always gets orc_val 'orc', numero_nf
            ' '00000NFNE', perc_comissao '0.00' and mercadoria_entregue 'Nao'.
            sql = "insert into venda_b" & _
                 "(id_orcamento,codigo_barras_produto,descricao_produto,codigo_um," & _
                 "valor_fixo,valor_custo,margem_atacado,margem_varejo,quantidade, valor_final," & _
                 "codigo_produto,valor_total,orc_val,id_venda,peso_unitario_bruto,peso_unitario_liquido,peso_total_bruto,peso_total_liquido, " & _
                 "id_ccusto,valor_custo_total,id_familia,id_subfamilia,id_cliente,data_venda,complemento,numero_nf,perc_comissao,id_usuario,caminho_imagem,mercadoria_entregue,id_empresa) " & _
                 "values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                            "'orc', " & _
                            "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                            "'00000NFNE', " & _
                            "'0.00', ?, ?, 'Nao', ?)"
        Else


            ' An existing line is written back as a new row; the old row is deleted only after this
            ' insert succeeds. Unlike the new-line insert, this one does not set mercadoria_entregue.
            sql = "insert into venda_b" & _
                 "(id_orcamento,codigo_barras_produto,descricao_produto,codigo_um," & _
                 "valor_fixo,valor_custo,margem_atacado,margem_varejo,quantidade, valor_final," & _
                 "codigo_produto,valor_total,orc_val,id_venda,peso_unitario_bruto,peso_unitario_liquido,peso_total_bruto,peso_total_liquido, " & _
                 "id_ccusto,valor_custo_total,id_familia,id_subfamilia,id_cliente,data_venda,complemento,numero_nf,perc_comissao,id_usuario,caminho_imagem,id_empresa) " & _
                 "values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                            "'orc', " & _
                            "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                            "'00000NFNE', " & _
                            "'0.00', ?, ?, ?)"
        End If

        ' Order must match the ? placeholders one for one: 12 values, then the literal 'orc', 12
        ' more, then the literals '00000NFNE' and '0.00', then user, image path and the menu's company, for 27 in all.
        Dim valores As String() = {txt_id_orcamento.Text, _
                            txt_codigo_barras.Text, _
                            cmb_produto.Text, _
                            txt_um.Text, _
                            Replace(txt_valor_fixo.Text, ",", "."), _
                            Replace(txt_valor_custo.Text, ",", "."), _
                            Replace(txt_margem_atacado.Text, ",", "."), _
                            Replace(txt_margem_varejo.Text, ",", "."), _
                            Replace(txt_quantidade.Text, ",", "."), _
                            Replace(txt_valor_unitario.Text, ",", "."), _
                            txt_id_produto.Text, _
                            Replace(txt_valor_total_produto.Text, ",", "."), _
                            txt_id_venda.Text, _
                            Replace(txt_peso_unitario_bruto.Text, ",", "."), _
                            Replace(txt_peso_unitario_liquido.Text, ",", "."), _
                            Replace(txt_quantidade.Text * txt_peso_unitario_bruto.Text, ",", "."), _
                            Replace(txt_quantidade.Text * txt_peso_unitario_liquido.Text, ",", "."), _
                            txt_ccusto.Text, _
                            Replace(txt_quantidade.Text * txt_valor_custo.Text, ",", "."), _
                            txt_id_familia.Text, _
                            txt_id_subfamilia.Text, _
                            txt_cliente.Text, _
                            Format(dt_data_emissao.Value, "yyyy-MM-dd"), _
                            txt_descricao_produto.Text, _
                            txt_usuario.Text, _
                            txt_caminho_imagem.Text, _
                            frm_menu.TXT_ID_EMPRESA.Text}

        Debug.Print(sql)
        ' The string-times-string products are converted under the current culture, and then the
        ' comma in the result becomes a point. For example, quantity "3" and unit weight "0,25"
        ' give 0,75, which is stored as "0.75".
        Criar_Comando(sql, valores).Execute()
        ' The result is set to True before the delete, so an error in the delete reaches the
        ' handler with True already returned.
        Gravar_Produtos = True

        ' In edit mode the old row is removed only after the new row exists. A failed insert
        ' therefore leaves the original line in place.
        If txt_id_interno.Text <> "" Then
            Conexao.Execute("delete from venda_b where id_interno = '" & CInt(txt_id_interno.Text) & "'")
        End If


        Exit Function
' The error is only shown, never raised again. The caller reads the returned value and stops
' when the insert failed.
Trata_Erro:
        MsgBox("Houve um problema na gravação do registro.Copie a próxima tela e envie para suporte@fornecedor.example", MsgBoxStyle.Exclamation, "Erro.")
        ' The SQL shown here still contains the ? placeholders and not the bound values.
        MsgBox(sql)

    End Function


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        grp_produto.Visible = False
    End Sub

    Private Sub bt_ver_produto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_ver_produto.Click
        grp_produto.Visible = True
        ' The product panel is brought up at a fixed spot on the form.
        grp_produto.Location = New Point(232, 118)
    End Sub

    Private Sub Carregar_Grid_Produtos()

        Dim row As DataGridViewRow

        ' The grid is emptied first, so repeated loads do not duplicate rows.
        dbg_produto.Rows.Clear()


        TB = New Recordset
        ' With a client-side cursor, RecordCount returns the real row count, which the check below
        ' depends on.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from venda_b where id_orcamento = ?", txt_id_orcamento.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' When a quote has no lines yet, the grid stays empty.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF

                row = New DataGridViewRow()
                row.CreateCells(dbg_produto)
                ' Column 0 holds the row's id_interno key, which identifies the venda_b record
                ' behind each grid line.
                row.Cells(0).Value = TB.Fields("id_interno").Value
                row.Cells(1).Value = TB.Fields("codigo_produto").Value
                ' Quantities are shown with two decimals, so 2.5 appears as 2.50, with the
                ' separator set by the culture.
                row.Cells(2).Value = Format(TB.Fields("quantidade").Value, "##0.00")
                row.Cells(3).Value = TB.Fields("descricao_produto").Value
                row.Cells(4).Value = Format(TB.Fields("valor_final").Value, "####0.00")
                row.Cells(5).Value = Format(TB.Fields("valor_total").Value, "####0.00")

                dbg_produto.Rows.Add(row)

                TB.MoveNext()

            Loop

        End If

        TB.Close()
    End Sub


    ''' <summary>
    ''' Recomputes the order totals from all venda_b rows of the current quote.
    ''' </summary>
    Private Sub Somar_Pedido()


        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        ' An aggregate query always returns one row. When there are no lines, the sums come back
        ' as nulls.
        TB.Open(Criar_Comando("select sum(valor_total) as valor_total, sum(valor_custo_total) as valor_custo_total from venda_b where id_orcamento = ?", txt_id_orcamento.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        txt_sub_total.Text = Format(TB.Fields("valor_total").Value, "####0.00")
        ' The subtotal and the total are given the same sum, and nothing is deducted here.
        txt_total.Text = Format(TB.Fields("valor_total").Value, "####0.00")
        ' The cost total is stored as a two-decimal formatted value.
        vValor_Custo = Format(TB.Fields("valor_custo_total").Value, "####0.00")
        TB.Close()


    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click

        Call Rotina_Salvar()

    End Sub

    ''' <summary>
    ''' If neither the quote option nor the sale option is checked, clicking save does nothing.
    ''' </summary>
    Private Sub Rotina_Salvar()
        If opt_orcamento.Checked = True Or opt_venda.Checked = True Then
            Call Rotina_Salvar_Venda()
        End If
    End Sub


End Class
