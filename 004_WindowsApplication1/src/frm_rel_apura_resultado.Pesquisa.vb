' Loads everything recorded against one sale code into this report form: the sale header, its
' products, the linked service visit, inbound and outbound invoices, after-sale records, assembly
' commissions, service orders and extra costs. Rotina_Pesquisa runs one query per table in a fixed
' order, each on the shared recordset TB over the shared Conexao, and writes results straight into
' text boxes, combos and grids. Several values are computed by reading back text boxes it has just
' filled, so the order of steps matters. PesquisaNFE_entrada then fills the detail of the inbound
' invoice picked in cmb_n_nfe, which Rotina_Pesquisa populates, for the sale code already typed.
Imports ADODB
Partial Public Class frm_rel_apura_resultado
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each backslash and each single quote so the value can sit inside a single-quoted SQL
    ''' literal, e.g. O'Brien becomes O''Brien. Nothing becomes an empty string, so the concatenated
    ''' query text never receives Nothing.
    ''' </summary>
    Private Function Sql_Texto(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Fills the form for the sale code in txt_codigo_venda. Each block opens TB, reads it and
    ''' closes it before the next block reuses the variable.
    ''' </summary>
    Private Sub Rotina_Pesquisa()
        ' With no sale code nothing is queried and focus goes back to the code box.
        If Me.txt_codigo_venda.Text <> "" Then
            ' From here on, any failing statement is skipped and the next one runs. A Null field
            ' or a non-numeric box therefore leaves that one control with its previous text
            ' instead of stopping the search; the user is told at the end.
            On Error Resume Next
            'Alimentar os campos da venda
            TB = New ADODB.Recordset
            ' A client-side cursor is what makes RecordCount report the real number of rows, which
            ' every If below relies on before reading fields.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from venda_a where id_venda= '" & Sql_Texto(txt_codigo_venda.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Only the first matching row is read; the header fields come from it alone.
            If TB.RecordCount > 0 Then
                txt_id_cliente.Text = TB.Fields("id_cliente").Value
                txt_nome_cliente.Text = TB.Fields("razao_social").Value
                txt_valor_venda_bruto.Text = Format(TB.Fields("total_geral").Value, "##0.00")
                txt_indice_financeira.Text = TB.Fields("coeficiente_cp").Value
                txt_valor_entrada.Text = Format(TB.Fields("valor_entrada").Value, "##0.00")
                txt_valor_parcela.Text = Format(TB.Fields("corrigir_valor").Value, "##0.00")
                txt_custo_adicional.Text = Format(TB.Fields("valor_custo").Value, "##0.00")


                txt_id_pagamento.Text = TB.Fields("id_fp").Value
                txt_pagamento.Text = TB.Fields("descricao_fp").Value

                txt_id_condicao_pag.Text = TB.Fields("id_cp").Value
                txt_condicao_pag.Text = TB.Fields("descricao_cp").Value

                dt_venda.Text = Format(TB.Fields("data_venda").Value, "")
                dt_previsao_entrega.Text = Format(TB.Fields("data_entrega").Value, "")
                dt_previsao_montagem.Text = Format(TB.Fields("data_entrega").Value, "")


                txt_id_vendedor.Text = TB.Fields("id_usuario").Value
                txt_vendedor.Text = TB.Fields("nome_usuario").Value

                txt_codigo_atendimento.Text = TB.Fields("id_atendimento").Value
                ' Computed from the boxes just filled rather than from the fields: instalment
                ' value divided by the financing index, plus the down payment. For example,
                ' 1100.00 / 1.1 + 200.00 gives 1200.00. If any of those boxes failed to load, this
                ' line fails and the box keeps its previous text.
                txt_venda_liquida.Text = Format((CDbl(txt_valor_parcela.Text) / CDbl(txt_indice_financeira.Text)) + CDbl(txt_valor_entrada.Text), "##0.00")
                'quanto foi pago de juros no Cartão de Credito
                txt_juros_pagos.Text = Format(TB.Fields("valor_juros").Value, "##0.00")
            End If
            TB.Close()

            ' The grid is cleared first, so a sale with no products ends with an empty grid rather
            ' than the previous sale's rows.
            dbg_produto_adquirido.Rows.Clear()
            'alimetar a grid com os produtos da venda
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from venda_b where id_venda = '" & Sql_Texto(txt_codigo_venda.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While TB.EOF = False
                    Dim row As New DataGridViewRow()
                    ' CreateCells builds one cell per column of the grid, so Cells(0) to Cells(5)
                    ' are filled by column position and must match the grid's column order.
                    row.CreateCells(dbg_produto_adquirido)
                    row.Cells(0).Value = TB.Fields("codigo_produto").Value
                    row.Cells(1).Value = TB.Fields("quantidade").Value
                    row.Cells(2).Value = TB.Fields("descricao_produto").Value
                    row.Cells(3).Value = Format(TB.Fields("valor_final").Value, "##0.00")
                    row.Cells(4).Value = Format(TB.Fields("valor_custo").Value, "##0.00")
                    row.Cells(5).Value = TB.Fields("id_interno").Value
                    dbg_produto_adquirido.Rows.Add(row)
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
            ''alimentar no Form com dados do atendimento - vendedor
            If txt_codigo_atendimento.Text <> "" Then
                ' Runs only when the sale header supplied a service code, so it depends on
                ' txt_codigo_atendimento having been set above; with no code the visit fields keep
                ' their previous values.
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from atendimento where id_atendimento= '" & Sql_Texto(txt_codigo_atendimento.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    dt_atendimento.Text = Format(TB.Fields("data_emissao").Value, "")
                    txt_id_arquiteto.Text = TB.Fields("id_arquiteto").Value
                    txt_arquiteto.Text = TB.Fields("nome_arquiteto").Value
                    txt_conhecimento_loja.Text = TB.Fields("como_conheceu").Value
                    txt_perspectiva_investimento.Text = Format(TB.Fields("perspectiva_investimento").Value, "##0.00")
                    dt_medicao.Text = Format(TB.Fields("data_medicao").Value, "")
                    dt_apresentacao.Text = Format(TB.Fields("data_apresentacao").Value, "")
                    dt_fechamento.Text = Format(TB.Fields("data_previsao_fechamento").Value, "")
                End If
                TB.Close()
            End If
            'Levantar a descricao da nota de entrada
            'Soma Valor da NFE.
            vValor = 0
            ' vValor is reset just before so the total covers only this sale's inbound invoices.
            ' Both combos are cleared even when the sale has none.
            cmb_nota_entrada.Items.Clear()
            cmb_n_nfe.Items.Clear()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from nf_compra_a where id_venda = '" & Sql_Texto(txt_codigo_venda.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' The blank first entry is added only when invoices exist. cmb_n_nfe gets the same
                ' numbers without it, so an item's index in the two lists differs by one.
                cmb_nota_entrada.Items.Add("")
                Do While TB.EOF = False
                    cmb_nota_entrada.Items.Add(TB.Fields("numero_nf").Value)
                    cmb_n_nfe.Items.Add(TB.Fields("numero_nf").Value)
                    ' Sums valor_total_produtos across every inbound invoice of the sale; with no
                    ' invoices the total shown is 0.00.
                    vValor = vValor + TB.Fields("valor_total_produtos").Value
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
            txt_valor_nfe_entrada.Text = Format(vValor, "##0.00")
            cmb_pos_venda.Items.Clear()
            cmb_codigo_pos.Items.Clear()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from pos_venda where id_venda = '" & Sql_Texto(txt_codigo_venda.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                cmb_pos_venda.Items.Add("")
                Do While TB.EOF = False
                    cmb_pos_venda.Items.Add(TB.Fields("id_pos").Value)
                    cmb_codigo_pos.Items.Add(TB.Fields("id_pos").Value)
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
            'Pesquisa da montagem
            vSoma_Total = 0
            ' Adds up the comissao of every assembly row for the sale into vSoma_Total, reset just
            ' before, and shows it in txt_comissao_montador.
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from montagem where id_venda = '" & Sql_Texto(txt_codigo_venda.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While TB.EOF = False
                    vSoma_Total = vSoma_Total + TB.Fields("comissao").Value
                    TB.MoveNext()
                Loop
            End If
            txt_comissao_montador.Text = Format(vSoma_Total, "##0.00")
            TB.Close()
            'Pesquisar assistencia
            dbg_assistencia.Rows.Clear()
            cmb_codigo_assistencia.Items.Clear()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from ordem_servico where id_venda = '" & Sql_Texto(txt_codigo_venda.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While TB.EOF = False
                    Dim row As New DataGridViewRow()
                    cmb_codigo_assistencia.Items.Add(TB.Fields("id_ordem").Value)
                    row.CreateCells(dbg_assistencia)
                    row.Cells(0).Value = TB.Fields("id_ordem").Value
                    row.Cells(1).Value = TB.Fields("data_emissao").Value
                    row.Cells(2).Value = TB.Fields("id_usuario").Value
                    row.Cells(3).Value = TB.Fields("produto").Value
                    row.Cells(4).Value = TB.Fields("defeito").Value
                    row.Cells(5).Value = TB.Fields("status").Value
                    row.Cells(6).Value = TB.Fields("solicitado_por").Value
                    row.Cells(7).Value = TB.Fields("observacao").Value
                    dbg_assistencia.Rows.Add(row)
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
            'Valor das notas de saida
            txt_valor_nfe_saida.Text = "0,00"
            ' The outbound total is kept in the text box itself: it starts at 0,00 and each
            ' invoice is added to the parsed box value and reformatted.
            cmb_nfe_saida.Items.Clear()
            cmb_nota_saida.Items.Clear()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from nf_saida_a where id_venda='" & Sql_Texto(txt_codigo_venda.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                cmb_nfe_saida.Items.Add("")
                Do While TB.EOF = False
                    cmb_nfe_saida.Items.Add(TB.Fields("numero_nf").Value)
                    cmb_nota_saida.Items.Add(TB.Fields("numero_nf").Value)
                    ' For example, invoices of 150.5 and 49.5 turn the box into 150.50 and then
                    ' 200.00.
                    txt_valor_nfe_saida.Text = Format(CDbl(txt_valor_nfe_saida.Text) + TB.Fields("valor_total_nota").Value, "##0.00")
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
            'Valor Imposto
            txt_imposto_nfe_saida.Text = Format(txt_valor_nfe_saida.Text * (vAliquota_Simples / 100), "##0.00")
            'CUSTO ADICIONAL
            txt_custo_adicional.Text = "0,00"
            ' The tax line above applies vAliquota_Simples as a percentage to the outbound total
            ' just shown, e.g. 1000.00 at 6 gives 60.00. Resetting txt_custo_adicional to 0,00
            ' replaces the valor_custo written from the sale header, so the box ends with only the
            ' sum from custo_adicional_venda.
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("select * from custo_adicional_venda where id_venda = '" & Sql_Texto(txt_codigo_venda.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While TB.EOF = False
                    ' Same running-total pattern as the outbound invoices: parse the box, add this
                    ' row's custo_adicional, reformat with two decimals.
                    txt_custo_adicional.Text = Format(CDbl(txt_custo_adicional.Text) + TB.Fields("custo_adicional").Value, "##0.00")
                    TB.MoveNext()
                Loop
            End If
            TB.Close()

            'carregar perda de produto
            Carregar_Perda_Produto()
            ' Carregar_Perda_Produto and Carregar_Montagem run only after all the queries above,
            ' still under the same error handling, before the final check of Err.
            Carregar_Montagem()
            If Err.Number <> 0 Then MsgBox("Nem todos os dados da venda puderam ser carregados. Verifique.", vbInformation, "Informação.")
        Else
            Me.txt_codigo_venda.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Shows the header and items of the inbound invoice chosen in cmb_n_nfe for the current sale.
    ''' There is no error handler here, so a Null field assigned to a text box raises an exception
    ''' to the caller.
    ''' </summary>
    Private Sub PesquisaNFE_entrada()
        'Pesquisa Compra
        If cmb_n_nfe.Text <> "" Then
            If txt_codigo_venda.Text <> "" Then
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' The header is looked up by invoice number and sale code, and its id_fornecedor is what
                ' the item query below filters on.
                TB.Open("Select * from nf_compra_a where numero_nf = '" & Sql_Texto(cmb_n_nfe.Text) & "' and id_venda = '" & Sql_Texto(txt_codigo_venda.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' When no header matches, only the supplier box is cleared; date, key, protocol,
                ' supplier name and value keep whatever they showed before.
                If TB.RecordCount > 0 Then
                    dt_emissao.Text = Format(TB.Fields("data_emissao").Value, "")
                    txt_chave_acesso_ent.Text = TB.Fields("chave_acesso").Value
                    txt_protocolo.Text = TB.Fields("protocolo_autorizacao").Value
                    txt_id_fornecedor.Text = TB.Fields("id_fornecedor").Value
                    txt_fornecedor.Text = TB.Fields("razao_social").Value
                    txt_valor.Text = TB.Fields("valor_total_nota").Value
                Else
                    txt_id_fornecedor.Text = ""
                End If
                TB.Close()
            Else
                Me.txt_codigo_venda.Focus()
            End If
        Else
            Me.cmb_n_nfe.Focus()
        End If
        'produtos nfe entrada;
        If txt_codigo_venda.Text <> "" Then
            If cmb_n_nfe.Text <> "" Then
                ' The item grid is rebuilt from scratch on each call, and only when both the sale
                ' code and the invoice number are filled.
                dbg_entrada.Rows.Clear()
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' Items are matched on invoice number plus supplier, using txt_id_fornecedor set
                ' by the header lookup. This query must therefore stay after it; if the header was
                ' not found, the box is emptied and no items match.
                TB.Open("Select * from nf_compra_b where numero_nf = '" & Sql_Texto(cmb_n_nfe.Text) & "' and id_fornecedor='" & Sql_Texto(txt_id_fornecedor.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    Do While TB.EOF = False
                        Dim row As New DataGridViewRow()
                        ' Cells are filled by position, in the order description, quantity, unit
                        ' value, total, and must match the grid's column order.
                        row.CreateCells(dbg_entrada)
                        row.Cells(0).Value = TB.Fields("descricao_produto").Value
                        row.Cells(1).Value = TB.Fields("quantidade").Value
                        row.Cells(2).Value = TB.Fields("valor_unitario").Value
                        row.Cells(3).Value = TB.Fields("valor_total").Value
                        dbg_entrada.Rows.Add(row)
                        TB.MoveNext()
                    Loop
                End If
                TB.Close()
            End If
        End If
    End Sub
End Class
