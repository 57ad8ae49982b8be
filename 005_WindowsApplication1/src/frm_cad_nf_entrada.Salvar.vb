' Saves a finished purchase invoice after its items have been stored one by one in nf_compra_b. An
' ElseIf chain of checks stops at the first gap. Once every check passes, the header goes into
' nf_compra_a. Linked records are then updated in turn: the store sale, the purchase order and the
' tracking row. Payables are written for each instalment row, and each saved item updates product
' stock, the kardex and the sale cost. Work passes through the form-level sql, TB, TBPesq,
' vContador and vValor, shared with the item code. The save ends by clearing both form parts and
' reloading the product grid.
Partial Public Class frm_cad_nf_entrada
    Inherits System.Windows.Forms.Form

    Private Sub Rotina_Salvar()

        ' Empty becomes "0" so that the later CInt conversion has a number to read, and so that
        ' the sale-link branch further down treats the invoice as having no header-level sale.
        If txt_id_interno_venda.Text = "" Then txt_id_interno_venda.Text = "0"

        ' Only the first missing field is reported and focused. Nothing is written until every
        ' branch of this chain is passed.
        If cmb_alimentar_custo.Text = "" Then
            MsgBox("Informe se esta nota ira acrescer valor ao custo da venda.", vbInformation, "Informação.")
            cmb_alimentar_custo.Focus()

        ElseIf txt_n_nota_fiscal.Text = "" Then
            MsgBox("Informe o número da nota fiscal.", vbInformation, "Informaçao.")
            txt_n_nota_fiscal.Focus()

        ElseIf txt_fornecedor.Text = "" Then
            MsgBox("Informe o código do fornecedor.", vbInformation, "Informação.")
            txt_fornecedor.Focus()

        ElseIf txt_forma_pagto.Text = "" Then
            MsgBox("Informe a forma de pagamento.", vbInformation, "Informação.")
            txt_forma_pagto.Focus()

        ElseIf txt_condicao_pagamento.Text = "" Then
            MsgBox("Informe a condição de pagamento.", vbInformation, "Informação.")
            txt_condicao_pagamento.Focus()

        ElseIf txt_valor_total_nota.Text = 0 Then
            MsgBox("Valor da nota não pode ser zerado.", vbInformation, "Informação.")
            cmb_descricao_produto.Focus()
        ElseIf txt_quantidade_transportadora.Text = 0 Then
            MsgBox("Valor da quantidade de volume não pode ser zerada. Informe.", vbExclamation, "Informação.")
            txt_quantidade_transportadora.Focus()
        Else

            ' Values are concatenated into the SQL text in the same order as the column list.
            ' Decimal commas become dots and dates are written as yyyy/MM/dd. The address number
            ' column gets the fixed text NInf, while complement, load number and ANTT code get
            ' empty strings. The company id comes from vCodEmpresaNF rather than the menu form.
            sql = "insert into nf_compra_a(data_lancamento,id_cfop,id_fornecedor,razao_social,numero_nf,data_emissao,data_saida,base_calculo_icms, " &
                  "valor_icms,base_calculo_icms_subst,valor_icms_subst,valor_frete,valor_seguro,outras_despesas,valor_total_ipi,valor_total_produtos, " &
                  "valor_total_nota,id_transportadora,razao_social_transportadora,placa_veiculo,uf_veiculo,cnpj_transportadora,endereco_transportadora, " &
                  "numero_endereco_transportadora,complemento_transportadora,municipio_transportadora,uf_transportadora,inscricao_transportadora,quantidade_volume,especie, " &
                  "marca,numero_carga,peso_bruto,peso_liquido,id_fp,descricao_fp,id_cp,descricao_cp,chave_acesso,protocolo_autorizacao,desconto,codigo_antt,dados_adicionais, " &
                  "id_pedido_fabrica,id_venda,id_ordem_compra,id_historico_conta,descricao_historico,d_c,id_conta_contabil,descricao_conta_contabil, " &
                  "lancar_balancete,tipo_despesa,id_empresa,id_interno_venda,id_recebedor,nome_recebedor,tipo_entrada,id_ordem,mercadoria_recebida) " &
                  "values ('" & Format(dt_lancamento.Value, "yyyy/MM/dd") & "','" & cmb_cfop.Text & "', '" & txt_fornecedor.Text & "','" & cmb_fornecedor.Text & "','" & txt_n_nota_fiscal.Text & "','" & Format(dt_emissao.Value, "yyyy/MM/dd") & "', " &
                  "'" & Format(dt_saida.Value, "yyyy/MM/dd") & "', '" & Replace(txt_base_calculo_icms.Text, ",", ".") & "', '" & Replace(txt_valor_icms.Text, ",", ".") & "', '" & Replace(txt_base_icms_subst.Text, ",", ".") & "', " &
                  "'" & Replace(txt_valor_icms_subst.Text, ",", ".") & "','" & Replace(txt_valor_frete.Text, ",", ".") & "', '" & Replace(txt_valor_seguro.Text, ",", ".") & "','" & Replace(txt_outras_despesas.Text, ",", ".") & "','" & Replace(txt_valor_total_ipi.Text, ",", ".") & "', " &
                  "'" & Replace(txt_valor_total_prod.Text, ",", ".") & "','" & Replace(txt_valor_total_nota.Text, ",", ".") & "','" & txt_transportadora.Text & "','" & cmb_transportadora.Text & "', " &
                  "'" & txt_placa_veiculo_transportadora.Text & "','" & cmb_uf_transportadora.Text & "','" & txt_cnpj_transportadora.Text & "','" & txt_endereco_tranportadora.Text & "','NInf', '', " &
                  "'" & txt_municipio_transportadora.Text & "','" & cmb_municipio_transportadora.Text & "','" & txt_insc_transportadora.Text & "','" & Replace(txt_quantidade_transportadora.Text, ",", ".") & "', '" & txt_especie_transportadora.Text & "', " &
                  "'" & txt_marca_transportadora.Text & "','','" & Replace(txt_peso_bruto_transportadora.Text, ",", ".") & "', '" & Replace(txt_peso_liquido_transportadora.Text, ",", ".") & "', " &
                  "'" & txt_forma_pagto.Text & "', '" & cmb_forma_pagto.Text & "','" & txt_condicao_pagamento.Text & "', '" & cmb_condicao_pagamento.Text & "','" & txt_chave_acesso.Text & "', '" & txt_protocolo_autorizacao.Text & "', " &
                  "'" & Replace(txt_valor_desconto.Text, ",", ".") & "', '', '" & txt_dados_adicionais.Text & "', '" & txt_id_pedido_fabrica.Text & "','" & txt_id_venda_loja.Text & "','" & txt_ordem_compra.Text & "','" & txt_id_historico_conta.Text & "','" & cmb_descricao_historico_conta.Text & "', " &
                  "'" & lbl_dc.Text & "', '" & txt_id_conta_contabil.Text & "', '" & cmb_descricao_conta_contabil.Text & "','" & lbl_lancar_balancete.Text & "','" & cmb_tipo_despesa.Text & "', '" & vCodEmpresaNF & "','" & CInt(txt_id_interno_venda.Text) & "','" & txt_id_usuario.Text & "','" & cmb_nome_usuario.Text & "','" & cmb_tipo_entrada.Text & "','" & txt_id_ordem.Text & "','" & cmb_mercadoria_recebida.Text & "')"
            Conexao.Execute(sql)

            ' Only an invoice tied to a store sale marks that sale's arrival flag, from the shared
            ' vMercadoriaRecebida, and its volume count.
            If txt_id_venda_loja.Text <> "" Then
                sql = "update venda_a set produto_chegou = '" & vMercadoriaRecebida & "', volume = '" & txt_quantidade_transportadora.Text & "' where id_venda = '" & txt_id_venda_loja.Text & "'"
                Conexao.Execute(sql)
            End If

            ' Runs on every save and matches the purchase order by its id and the company. An
            ' empty order number only updates an order whose id equals empty text.
            sql = "update ordem_compra_a set numero_nf = '" & txt_n_nota_fiscal.Text & "', mercadoria_entregue = 'Sim' where id_ordem_compra = '" & txt_ordem_compra.Text & "' and Id_Empresa = '" & vCodEmpresaNF & "'"
            Conexao.Execute(sql)

            If txt_id_venda_loja.Text <> "" Then
                ' The real arrival date is today's date, not the invoice or entry date.
                sql = "update acompanhamento set chegada_mercadoria_real = '" & Format(Now, "yyyy-MM-dd") & "' where id_venda = '" & txt_id_venda_loja.Text & "'"
                Conexao.Execute(sql)
            End If

            If chk_financeiro.Checked = True Then
                ' The upper bound is RowCount - 1 so the loop visits every row index. vContador
                ' numbers the instalments, and Format gives three digits.
                Dim rows As Integer = dbg_vencimentos.RowCount - 1
                vContador = 1

                For i = 0 To rows
                    ' The grid's empty row for a new entry is no instalment.
                    If dbg_vencimentos.Rows(i).IsNewRow Then Continue For
                    ' From here until the reset after the kardex step, any failing statement is
                    ' skipped silently. A payable that fails to insert leaves the loop running for
                    ' the next row.
                    On Error Resume Next
                    ' Each payable uses the invoice number as its title. Its grid value serves as
                    ' both principal and total, with zero interest, fine and discount, cost centre
                    ' 000001 and status Aberto.
                    sql = "insert into ct_pag(id_titulo,id_parcela,id_fornecedor,razao_social,valor_principal,valor_juros,valor_multa,valor_desconto, " &
                          "valor_total,data_vencimento,id_fp,id_ccusto,observacao,data_lancamento,boleto_emitido,duplicata_emitida,status, " &
                          "id_historico_conta,descricao_historico,d_c,id_conta_contabil,descricao_conta_contabil,lancar_balancete,id_empresa,razao_social_empresa,descricao_fp) " &
                          "values ('" & txt_n_nota_fiscal.Text & "', '" & Format(vContador, "000") & "','" & txt_fornecedor.Text & "','" & cmb_fornecedor.Text & "',  " &
                    "'" & Replace(dbg_vencimentos.Rows(i).Cells("valor").Value, ",", ".") & "','0.00', '0.00','0.00','" & Replace(dbg_vencimentos.Rows(i).Cells("valor").Value, ",", ".") & "','" & Format(CDate(dbg_vencimentos.Rows(i).Cells("vencimento").Value), "yyyy/MM/dd") & "', " &
                    "'" & txt_forma_pagto.Text & "', '000001','Lançado pela nota fiscal.','" & Format(dt_lancamento.Value, "yyyy/MM/dd") & "','Nao','Nao','Aberto', '" & txt_id_historico_conta.Text & "','" & cmb_descricao_historico_conta.Text & "', " &
                    "'" & lbl_dc.Text & "', '" & txt_id_conta_contabil.Text & "', '" & cmb_descricao_conta_contabil.Text & "','" & lbl_lancar_balancete.Text & "','" & vCodEmpresaNF & "', '" & vRazaoEmpresaNF & "','" & cmb_forma_pagto.Text & "')"
                    Conexao.Execute(sql)
                    vContador = vContador + 1
                Next i

            End If

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Reads back the items saved for this supplier and invoice. The static client cursor
            ' makes RecordCount available before the loop.
            TB.Open("Select * from nf_compra_b where id_fornecedor = '" & txt_fornecedor.Text & "' and numero_nf = '" & txt_n_nota_fiscal.Text & "'", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                While TB.EOF = False
                    ' An empty CFOP posts the item to estoque_b, any CFOP posts it to estoque_a.
                    ' Both branches also record the last purchase date (the emission date), the
                    ' unit price, the supplier and the quantity.
                    If cmb_cfop.Text = "" Then
                        sql = "update produto set data_ultima_compra = '" & Format(dt_emissao.Value, "yyyy/MM/dd") & "', valor_ultima_compra = '" & Replace(TB.Fields("valor_unitario").Value, ",", ".") & "', ultimo_fornecedor = '" & txt_fornecedor.Text & "', ultima_qtde_comprada = '" & Replace(TB.Fields("quantidade").Value, ",", ".") & "', " &
                              "estoque_b = estoque_b + '" & Replace(TB.Fields("quantidade").Value / 2, ",", ".") & "' where id_produto = '" & TB.Fields("id_produto").Value & "'"
                        Conexao.Execute(sql)

                    ElseIf cmb_cfop.Text <> "" Then
                        sql = "update produto set data_ultima_compra = '" & Format(dt_emissao.Value, "yyyy/MM/dd") & "', valor_ultima_compra = '" & Replace(TB.Fields("valor_unitario").Value, ",", ".") & "', ultimo_fornecedor = '" & txt_fornecedor.Text & "', ultima_qtde_comprada = '" & Replace(TB.Fields("quantidade").Value, ",", ".") & "', " &
                              "estoque_a = estoque_a + '" & Replace(TB.Fields("quantidade").Value / 2, ",", ".") & "' where id_produto = '" & TB.Fields("id_produto").Value & "'"
                        Conexao.Execute(sql)
                    End If

                    ' Errors in the kardex step are skipped. If the product lookup fails, the
                    ' close and the insert are skipped as well.
                    On Error Resume Next
                    TBPesq = New ADODB.Recordset
                    TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TBPesq.Open("Select * from produto where id_produto = '" & TB.Fields("id_produto").Value & "'", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBPesq.RecordCount > 0 Then
                        TBPesq.MoveFirst()

                        ' The kardex row takes previous stock as estoque_a plus estoque_b from the
                        ' product row just read. Current stock is that sum plus the item quantity.
                        ' The movement type is NFENTR and the value is the product's cost.
                        sql = "insert into kardex (id_produto,descricao,unidade_medida,quantidade,estoque_anterior,estoque_atual,data_movimento,id_documento,tipo_movimento, " &
                              "descricao_movimento,valor) values ('" & TB.Fields("id_produto").Value & "','" & TBPesq.Fields("descricao").Value & "','" & TB.Fields("unidade_medida").Value & "','" & Replace(TB.Fields("quantidade").Value, ",", ".") & "', " &
                              "'" & Replace(TBPesq.Fields("estoque_a").Value + TBPesq.Fields("estoque_b").Value, ",", ".") & "','" & Replace(TBPesq.Fields("estoque_a").Value + TBPesq.Fields("estoque_b").Value + CDbl(TB.Fields("quantidade").Value), ",", ".") & "', " &
                              "'" & Format(Now, "yyyy/MM/dd") & "','" & txt_n_nota_fiscal.Text & "','" & "NFENTR" & "','" & "NF entrada" & "','" & Replace(TBPesq.Fields("valor_custo").Value, ",", ".") & "')"
                        Conexao.Execute(sql)

                    End If
                    TBPesq.Close()
                    ' Restores normal error handling, so a failure in the cost update below raises
                    ' instead of being skipped.
                    On Error GoTo 0

                    ' With "Sim", each item's total plus IPI is added to valor_promob of the sale
                    ' item named by its id_interno_venda. Example: 200 + (100 + 10) = 310.
                    If cmb_alimentar_custo.Text = "Sim" Then
                        TBPesq = New ADODB.Recordset
                        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        TBPesq.Open("Select * from venda_b where id_interno = '" & TB.Fields("id_interno_venda").Value & "'", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                        If TBPesq.RecordCount > 0 Then
                            ' A negative stored value matches neither branch, so that sale item is
                            ' left unchanged.
                            If CDbl(TBPesq.Fields("valor_promob").Value) > 0 Then
                                vValor = 0
                                vValor = TBPesq.Fields("valor_promob").Value
                                vValor = vValor + (TB.Fields("valor_total").Value + TB.Fields("valor_ipi").Value)

                                sql = "update venda_b set valor_promob = '" & vValor & "' where id_interno = '" & TB.Fields("id_interno_venda").Value & "'"
                                Conexao.Execute(sql)

                            ElseIf CDbl(TBPesq.Fields("valor_promob").Value) = 0 Then
                                vValor = 0
                                vValor = vValor + (TB.Fields("valor_total").Value + TB.Fields("valor_ipi").Value)
                                sql = "update venda_b set valor_promob = '" & vValor & "' where id_interno = '" & TB.Fields("id_interno_venda").Value & "'"
                                Conexao.Execute(sql)
                            End If
                        End If
                    End If
                    TB.MoveNext()
                End While
            End If
            TB.Close()

            ' A header-level sale id updates that one sale item with invoice, emission date,
            ' factory order, today's arrival, receiver, depot and delivery state Nao.
            If txt_id_interno_venda.Text <> "" And txt_id_interno_venda.Text <> "0" Then
                sql = "update venda_b set numero_nf_fornecedor = '" & txt_n_nota_fiscal.Text & "', data_emissao_nota_fornecedor = '" & Format(dt_emissao.Value, "yyyy-MM-dd") & "',numero_pedido_fornecedor = '" & txt_numero_pedido_fabrica.Text & "',data_chegada_mercadoria = '" & Format(Now(), "yyyy-MM-dd") & "',id_recebedor = '" & txt_id_usuario.Text & "', id_deposito = '" & cmb_deposito.Text & "', mercadoria_entregue = 'Nao', razao_social = '" & cmb_fornecedor.Text & "', nome_recebedor = '" & cmb_nome_usuario.Text & "' where id_interno = '" & CInt(txt_id_interno_venda.Text) & "'"
                Conexao.Execute(sql)

            Else
                ' Without a header-level sale, each saved item updates the sale item it points to.
                ' That update sets the invoice number, the entry date as arrival and the depot.
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from nf_compra_b where id_fornecedor = '" & txt_fornecedor.Text & "' and numero_nf = '" & txt_n_nota_fiscal.Text & "'", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    While TB.EOF = False
                        sql = "update venda_b set numero_nf_fornecedor = '" & TB.Fields("numero_nf").Value & "',data_chegada_mercadoria = '" & Format(dt_lancamento.Value, "yyyy/MM/dd") & "', id_deposito = '" & cmb_deposito.Text & "' where id_interno = '" & TB.Fields("id_interno_venda").Value & "'"
                        Conexao.Execute(sql)
                        TB.MoveNext()
                    End While
                End If
            End If

            ' Links every item of this invoice to the store sale and to the header's sale item id,
            ' overwriting the ids each item was saved with.
            If txt_id_venda_loja.Text <> "" Then
                sql = "update nf_compra_b set id_venda = '" & txt_id_venda_loja.Text & "', id_interno_venda = '" & txt_id_interno_venda.Text & "' where id_fornecedor = '" & txt_fornecedor.Text & "' and numero_nf = '" & txt_n_nota_fiscal.Text & "'"
                Conexao.Execute(sql)
            End If

            ' Runs on every save, marking the service order delivered and storing the invoice
            ' number against it.
            Conexao.Execute("update ordem_servico set mercadoria_entregue = 'S', nr_nfe = '" & txt_n_nota_fiscal.Text & "' where id_ordem = '" & txt_id_ordem.Text & "'")

            ' The grid reload runs after both clears, so its query uses the emptied supplier and
            ' invoice number, and it rebuilds totals from zero.
            Limpar_Form_A()
            Limpar_Form_B()
            Carregar_Grid_Produto()
            cmb_cfop.Focus()
        End If
    End Sub

End Class
