' Saves an incoming purchase invoice entered on the form. It checks the required fields, inserts
' the invoice header, and marks the linked purchase order as delivered. It then records the
' arrival date, payable installments, product stock and the stock movement log (kardex), and
' updates the sale's supplier data and cost. Finally it clears and reloads the form. Every write
' goes through Executar_Comando, which uses Criar_Comando to build a parameterised ADODB command
' on the shared Conexao. Item lines are read back from nf_compra_b by supplier and invoice number,
' so they must already be stored before this runs.
Partial Public Class frm_cad_nf_entrada
    Inherits System.Windows.Forms.Form

    Private Sub Rotina_Salvar()
        ' Each check stops at the first missing field, shows a message and moves focus there, so
        ' nothing is written until all checks pass.
        If txt_n_nota_fiscal.Text = "" Then
            MsgBox("Informe o número da nota fiscal.", vbInformation, "Informaçao.")
            txt_n_nota_fiscal.Focus()
            Exit Sub
        End If
        If txt_fornecedor.Text = "" Then
            MsgBox("Informe o código do fornecedor.", vbInformation, "Informação.")
            txt_fornecedor.Focus()
            Exit Sub
        End If
        If txt_forma_pagto.Text = "" Then
            MsgBox("Informe a forma de pagamento.", vbInformation, "Informação.")
            txt_forma_pagto.Focus()
            Exit Sub
        End If
        If txt_condicao_pagamento.Text = "" Then
            MsgBox("Informe a condição de pagamento.", vbInformation, "Informação.")
            txt_condicao_pagamento.Focus()
            Exit Sub
        End If
        ' Comparing the text with 0 converts it to a number first, so an empty or non-numeric
        ' total raises a conversion error instead of showing this message.
        If txt_valor_total_nota.Text = 0 Then
            MsgBox("Valor da nota não pode ser zerado.", vbInformation, "Informação.")
            cmb_descricao_produto.Focus()
            Exit Sub
        End If
        If txt_quantidade_transportadora.Text = 0 Then
            MsgBox("Valor da quantidade de volume não pode ser zerada. Informe.", vbMsgBoxHelp, "Informação.")
            txt_quantidade_transportadora.Focus()
            Exit Sub
        End If
        ' Parameters bind by position: the 49 arguments below fill the 49 placeholders in order.
        ' The address number, complement, discount and ANTT code are fixed literals. Adding a
        ' column means adding a placeholder and an argument at the same position.
        sql = "insert into nf_compra_a(data_lancamento,id_cfop,id_fornecedor,razao_social,numero_nf,data_emissao,data_saida," _
        & "base_calculo_icms, valor_icms,base_calculo_icms_subst,valor_icms_subst,valor_frete,valor_seguro,outras_despesas," _
        & "valor_total_ipi,valor_total_produtos, valor_total_nota,id_transportadora,razao_social_transportadora,placa_veiculo," _
        & "uf_veiculo,cnpj_transportadora,endereco_transportadora, numero_endereco_transportadora,complemento_transportadora," _
        & "municipio_transportadora,uf_transportadora,inscricao_transportadora,quantidade_volume,especie, marca,numero_carga," _
        & "peso_bruto,peso_liquido,id_fp,descricao_fp,id_cp,descricao_cp,chave_acesso,protocolo_autorizacao,desconto," _
        & "codigo_antt,dados_adicionais, id_pedido_fabrica,id_venda,id_ordem_compra,id_historico_conta,descricao_historico,d_c,id_conta_contabil," _
        & "descricao_conta_contabil, lancar_balancete,tipo_despesa) values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,'NInf', '',?,?,?,?,?,?,?,?,?,?,?,?,?,?,?, '0.00', '',?,?,?,?,?,?,?,?,?,?,?)"
        ' Dates are sent as yyyy/MM/dd text. Decimal commas become dots, so "150,75" is sent as
        ' "150.75".
        Executar_Comando(sql, Format(dt_lancamento.Value, "yyyy/MM/dd"), cmb_cfop.Text, txt_fornecedor.Text, cmb_fornecedor.Text, txt_n_nota_fiscal.Text, Format(dt_emissao.Value, "yyyy/MM/dd"), Format(dt_saida.Value, "yyyy/MM/dd"), Replace(txt_base_calculo_icms.Text, ",", "."), Replace(txt_valor_icms.Text, ",", "."), Replace(txt_base_icms_subst.Text, ",", "."), Replace(txt_valor_icms_subst.Text, ",", "."), Replace(txt_valor_frete.Text, ",", "."), Replace(txt_valor_seguro.Text, ",", "."), Replace(txt_outras_despesas.Text, ",", "."), Replace(txt_valor_total_ipi.Text, ",", "."), Replace(txt_valor_total_prod.Text, ",", "."), Replace(txt_valor_total_nota.Text, ",", "."), txt_transportadora.Text, cmb_transportadora.Text, txt_placa_veiculo_transportadora.Text, cmb_uf_transportadora.Text, txt_cnpj_transportadora.Text, txt_endereco_tranportadora.Text, _
            txt_municipio_transportadora.Text, cmb_municipio_transportadora.Text, txt_insc_transportadora.Text, Replace(txt_quantidade_transportadora.Text, ",", "."), txt_especie_transportadora.Text, txt_marca_transportadora.Text, "", Replace(txt_peso_bruto_transportadora.Text, ",", "."), Replace(txt_peso_liquido_transportadora.Text, ",", "."), txt_forma_pagto.Text, cmb_forma_pagto.Text, txt_condicao_pagamento.Text, cmb_condicao_pagamento.Text, txt_chave_acesso.Text, txt_protocolo_autorizacao.Text, _
            txt_dados_adicionais.Text, txt_id_pedido_fabrica.Text, txt_id_venda_loja.Text, txt_ordem_compra.Text, txt_id_historico_conta.Text, cmb_descricao_historico_conta.Text, lbl_dc.Text, txt_id_conta_contabil.Text, cmb_descricao_conta_contabil.Text, lbl_lancar_balancete.Text, cmb_tipo_despesa.Text)

        'atualiza qual nota fiscal da ordem de compra
        sql = "update ordem_compra_a set numero_nf = ?, mercadoria_entregue = 'Sim' where id_ordem_compra = ?"
        Executar_Comando(sql, txt_n_nota_fiscal.Text, txt_ordem_compra.Text)

        If txt_id_venda_loja.Text <> "" Then
            sql = "update acompanhamento set chegada_mercadoria_real = ? where id_venda = ?"
            ' The arrival date is today, sent with dashes rather than the slashes used in the
            ' header insert.
            Executar_Comando(sql, Format(Now, "yyyy-MM-dd"), txt_id_venda_loja.Text)
        End If

        'lança no contas a pagar os titulos desta nota fiscal
        If chk_financeiro.Checked = True Then
            ' The counter doubles as the installment number written to id_parcela.
            vContador = 1
            ' Text divided by text is converted to numbers, so a 900 total with 3 installments
            ' gives 300 per installment.
            vValor_Parcelas = txt_valor_total_nota.Text / txt_qtde_parcela.Text
            ' Due dates accumulate on the dt_vencimentos picker itself, so its displayed value
            ' moves with each installment. With a picker value D, a first offset of 30 and an
            ' interval of 30, three installments fall on D+30, D+60 and D+90.
            Do While vContador <= CInt(txt_qtde_parcela.Text)
                If vContador = 1 Then
                    If CInt(txt_primeira_parcela.Text) = 0 Then
                        ' A first offset of 0 resets the base to today's date, discarding whatever
                        ' the picker held.
                        dt_vencimentos.Value = Format(Now, "dd/MM/yyyy")
                    Else
                        dt_vencimentos.Value = dt_vencimentos.Value.AddDays(CInt(txt_primeira_parcela.Text))
                    End If
                End If
                If vContador > 1 Then
                    dt_vencimentos.Value = dt_vencimentos.Value.AddDays(CInt(txt_intervalo.Text))
                End If
                sql = "insert into ct_pag(id_titulo,id_parcela,id_fornecedor,razao_social,valor_principal,valor_juros,valor_multa,valor_desconto, valor_total,data_vencimento,id_fp,id_ccusto,observacao,data_lancamento,boleto_emitido,duplicata_emitida,status, id_historico_conta,descricao_historico,d_c,id_conta_contabil,descricao_conta_contabil,lancar_balancete) values (?,?,?,?,?,'0.00', '0.00','0.00',?,?,?, '000001','Lançado pela nota fiscal.',?,'Nao','Nao','Aberto',?,?,?,?,?,?)"
                ' The title id is the invoice number and the installment id is the counter padded
                ' to three digits, as in "002". The same installment value fills both principal
                ' and total, while interest, fine and discount are fixed at zero.
                Executar_Comando(sql, txt_n_nota_fiscal.Text, Format(vContador, "000"), txt_fornecedor.Text, cmb_fornecedor.Text, Replace(vValor_Parcelas, ",", "."), Replace(vValor_Parcelas, ",", "."), Format(dt_vencimentos.Value, "yyyy/MM/dd"), txt_forma_pagto.Text, Format(dt_lancamento.Value, "yyyy/MM/dd"), txt_id_historico_conta.Text, cmb_descricao_historico_conta.Text, lbl_dc.Text, txt_id_conta_contabil.Text, cmb_descricao_conta_contabil.Text, lbl_lancar_balancete.Text)
                vContador = vContador + 1
            Loop
        End If

        TB = New ADODB.Recordset
        ' A client-side cursor is what makes RecordCount hold the real row count used just below.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from nf_compra_b where id_fornecedor = ? and numero_nf = ?", txt_fornecedor.Text, txt_n_nota_fiscal.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                'atualiza o estoque e valor de custo em reais na tabela produtos
                If cmb_cfop.Text = "" Then
                    sql = "update produto set data_ultima_compra = ?, valor_ultima_compra = ?, ultimo_fornecedor = ?, ultima_qtde_comprada = ?, estoque_b = estoque_b + ? where id_produto = ?"
                    Executar_Comando(sql, Format(dt_emissao.Value, "yyyy/MM/dd"), Replace(TB.Fields("valor_unitario").Value, ",", "."), txt_fornecedor.Text, Replace(TB.Fields("quantidade").Value, ",", "."), Replace(TB.Fields("quantidade").Value, ",", "."), TB.Fields("id_produto").Value)
                Else
                    If cmb_cfop.Text <> "" Then
                        sql = "update produto set data_ultima_compra = ?, valor_ultima_compra = ?, ultimo_fornecedor = ?, ultima_qtde_comprada = ?, estoque_a = estoque_a + ? where id_produto = ?"
                        Executar_Comando(sql, Format(dt_emissao.Value, "yyyy/MM/dd"), Replace(TB.Fields("valor_unitario").Value, ",", "."), txt_fornecedor.Text, Replace(TB.Fields("quantidade").Value, ",", "."), Replace(TB.Fields("quantidade").Value, ",", "."), TB.Fields("id_produto").Value)
                    End If
                End If
                'salva a movimentação do produto
                On Error Resume Next
                ' The On Error Resume Next above stays active until the On Error GoTo 0 below.
                ' Until then, a failing statement is skipped and the next one runs.
                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' The product is re-read after the stock update. The numeric arguments are the
                ' dynamic cursor and optimistic lock named in the item query above.
                TBPesq.Open(Criar_Comando("Select * from produto where id_produto = ?", TB.Fields("id_produto").Value), , 2, 3)
                ' A kardex row is written only when the product exists. Under Resume Next, a
                ' failed read or insert just leaves no movement row and the loop goes on.
                If TBPesq.RecordCount > 0 Then
                    TBPesq.MoveFirst()
                    sql = "insert into kardex (id_produto,descricao,unidade_medida,quantidade,estoque_anterior,estoque_atual,data_movimento,id_documento,tipo_movimento, descricao_movimento,valor) values (?,?,?,?, " _
                    & "?,?,?,?,'NFENTR','NF entrada',?)"
                    ' The product read here already holds the invoice quantity, so the new balance
                    ' is estoque_a plus estoque_b and the previous one is that less the quantity.
                    ' For example, 10 + 5 with 3 bought reads 18 and gives 15, then 18.
                    Executar_Comando(sql, TB.Fields("id_produto").Value, TB.Fields("descricao").Value, TB.Fields("unidade_medida").Value, Replace(TB.Fields("quantidade").Value, ",", "."), Replace((TBPesq.Fields("estoque_a").Value) + (TBPesq.Fields("estoque_b").Value) - CDbl(TB.Fields("quantidade").Value), ",", "."), Replace((TBPesq.Fields("estoque_a").Value) + (TBPesq.Fields("estoque_b").Value), ",", "."), Format(Now, "yyyy/MM/dd"), txt_n_nota_fiscal.Text, Replace(TBPesq.Fields("valor_custo").Value, ",", "."))
                End If
                TBPesq.Close()
                ' Normal error handling returns before moving to the next item, so a failure in
                ' MoveNext still raises.
                On Error GoTo 0
                TB.MoveNext()
            Loop
        End If
        ' Closing here releases the item recordset whether or not any items were found.
        TB.Close()

        'atualiza o numero da nota, volumes e numeros de pedido na venda
        If txt_id_interno_venda.Text <> "" Then
            sql = "update venda_b set numero_nf_fornecedor = ?, data_emissao_nota_fornecedor = ?,volume_fornecedor = ?, numero_pedido_fornecedor = ?,data_chegada_mercadoria = ? where id_interno = ?"
            ' The internal sale id goes through CInt, so it must be a whole number whenever it is
            ' filled in.
            Executar_Comando(sql, txt_n_nota_fiscal.Text, Format(dt_emissao.Value, "yyyy-MM-dd"), txt_quantidade_transportadora.Text, txt_numero_pedido_fabrica.Text, Format(Now, "yyyy-MM-dd"), CInt(txt_id_interno_venda.Text))
        End If

        'acrescenta o valor da nota no custo da venda
        If chk_adicionar_custo.Checked = True Then
            ' No On Error GoTo 0 follows, so Resume Next stays active to the end of the method.
            ' Failures in the updates below and in the form reset are skipped silently. For
            ' example, an empty internal id fails its CInt and only venda_a receives the cost.
            On Error Resume Next
            sql = "update venda_a set valor_custo = valor_custo + ? where id_venda = ?"
            ' The total is converted to a number and back to text so its decimal comma can be
            ' swapped for a dot.
            Executar_Comando(sql, Replace(CDbl(txt_valor_total_nota.Text), ",", "."), txt_id_venda_loja.Text)
            sql = "update venda_b set valor_custo = valor_custo + ? where id_interno = ?"
            Executar_Comando(sql, Replace(CDbl(txt_valor_total_nota.Text), ",", "."), CInt(txt_id_interno_venda.Text))
        End If

        'atualiza o nf_compra_b com os dados da venda , caso nf tenha sido lancada pelo compra em pedido
        If txt_id_venda_loja.Text <> "" Then
            ' Stamping the sale ids on the item rows ties this invoice's items to the sale they
            ' were bought for.
            sql = "update nf_compra_b set id_venda = ?, id_interno_venda = ? where id_fornecedor = ? and numero_nf = ?"
            Executar_Comando(sql, txt_id_venda_loja.Text, txt_id_interno_venda.Text, txt_fornecedor.Text, txt_n_nota_fiscal.Text)
        End If

        ' Both clears and the grid reload run only after all writes, leaving the form ready for
        ' the next invoice with focus on CFOP.
        Call Limpar_Form_A()
        Call Limpar_Form_B()
        Call Carregar_Grid_Produto()
        Me.cmb_cfop.Focus()
    End Sub

    ''' <summary>
    ''' Every value is turned into text, with Nothing becoming an empty string, and bound as an
    ''' input adVarChar parameter in argument order. Numbers are therefore converted with the
    ''' current culture, which is why callers swap commas for dots first. The size is the text
    ''' length but never below 1, so empty values still get a positive size.
    ''' </summary>
    Private Function Criar_Comando(ByVal comando As String, ByVal ParamArray valores() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = comando
        For Each valor As Object In valores
            Dim texto As String = Convert.ToString(valor)
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, texto.Length), texto))
        Next
        Return cmd
    End Function

    Private Sub Executar_Comando(ByVal comando As String, ByVal ParamArray valores() As Object)
        ' Handing the received array straight to the ParamArray passes the same argument list
        ' rather than nesting it. The command runs on the shared connection, and any result it
        ' returns is ignored.
        Criar_Comando(comando, valores).Execute()
    End Sub
End Class
