' Saves the sale on the sales form. It checks the entered data, writes or updates the venda_a
' header row, and calls Salvar_Venda_B for the items. Then, step by step, it sets the derived
' values, the follow-up schedule, stock movements, the client balance, the receivables and
' installment rows, and the referral credits. The shared recordsets TB and TBPesq are reopened for
' each step, and every statement goes through Criar_Comando on Conexao. Once error skipping is
' turned on, vFalha_Venda collects the failures so that a partial save can be reported instead of
' opening the sale report.
Imports ADODB

Partial Public Class frm_cad_vender
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks run first, and each one stops the save with a message. The header row must exist
    ''' before Salvar_Venda_B and the later steps, because those steps look the sale up by
    ''' TXT_ID_VENDA.
    ''' </summary>
    Sub Salvar_Venda()

        ' Criar_Comando binds each command to Conexao, so the connection data is loaded before the
        ' first statement.
        frm_acesso.Carregar_Dados_Conexao()

        ' The delivery date picker must have its box ticked. An unticked date is treated as
        ' unconfirmed, even though the picker still holds a value.
        If Not DT_ENTREGAR_EM.Checked Then
            MsgBox("Confirme a data de entrega dos produtos.", vbInformation, "Informação.")
            DT_ENTREGAR_EM.Focus()
            Exit Sub
        End If

        ' Stops when the first-installment field is exactly "0" and the down payment is filled in
        ' but numerically zero, such as "0" or "0,00". An empty down payment passes this check and
        ' is caught by the empty-field check further down.
        If TXT_PRIMEIRA_PARCELA.Text = "0" AndAlso TXT_VALOR_ENTRADA.Text <> "" AndAlso TXT_VALOR_ENTRADA.Text = 0 Then
            MsgBox("Dados inválidos para faturamento. Parcelamento com entrada. Valor da entrada não foi informado.", vbInformation, "Informação.")
            TXT_VALOR_ENTRADA.Focus()
            Exit Sub
        End If

        ' With this payment condition id, the financing, installment and due-day boxes are forced
        ' to "0,00", so the empty-value checks below pass for it.
        If TXT_ID_CONDICAO_PAGAMENTO.Text = "000001" Then
            TXT_VALOR_FINANCIAR.Text = "0,00"
            TXT_VALOR_PARCELA.Text = "0,00"
            TXT_DIA_VENCIMENTO.Text = "0,00"
        End If

        ' The down payment and installment value are used in later arithmetic and in the SQL
        ' values, so both must hold text.
        If TXT_VALOR_ENTRADA.Text = "" Then
            MsgBox("Campo de entrada não pode ser vazio.", vbInformation, "Informação.")
            Exit Sub
        End If

        If TXT_VALOR_PARCELA.Text = "" Then
            MsgBox("Campo valor da parcela não pode se vazio.", vbInformation, "Informação.")
            Exit Sub
        End If

        If TXT_ID_FORMA_PAGAMENTO.Text = "" Then
            MsgBox("Obrigatório informar o ID da forma de pagamento.", vbInformation, "Informação.")
            CMB_NOME_FORMA_PAGAMENTO.Focus()
            Exit Sub
        End If

        If TXT_ID_CONDICAO_PAGAMENTO.Text = "" Then
            MsgBox("Obrigatório informar o ID da condição de pagamento.", vbInformation, "Informação.")
            CMB_NOME_CONDICAO_PAGAMENTO.Focus()
            Exit Sub
        End If

        If TXT_ID_FINANCEIRA.Text = "" Then
            MsgBox("Obrigatório informar o ID da financeira.", vbInformation, "Informação.")
            CMB_NOME_FINANCEIRA.Focus()
            Exit Sub
        End If

        If cmb_emitir_boleto.Text = "" Then
            MsgBox("Obrigatorio informar se terá que ser emitido boleto para este cliente.", vbInformation, "Informação.")
            cmb_emitir_boleto.Focus()
            Exit Sub
        End If

        ' The flag is the reverse of the choice. When a bank slip is to be issued, the sale is
        ' stored with boleto_emitido 'Nao' (still to be issued). Otherwise it is stored as 'Sim',
        ' so nothing waits for issue.
        If cmb_emitir_boleto.Text = "Sim" Then
            vBoletoEmitido = "Nao"
        Else
            vBoletoEmitido = "Sim"
        End If

        If TXT_ID_CLIENTE.Text = "" Then
            MsgBox("Obrigatório informar o ID de um cliente cadastrado.", vbInformation, "Informação.")
            CMB_NOME_CLIENTE.Focus()
            Exit Sub
        End If

        If TXT_ID_CCUSTO.Text = "" Then
            MsgBox("Obrigatório informar o Centro de Custo.", vbInformation, "Informação.")
            TXT_ID_CCUSTO.Focus()
            Exit Sub
        End If

        ' A delivery address shorter than ten characters, counting spaces, is rejected.
        If Len(TXT_ENDERECO_ENTREGA.Text) < 10 Then
            MsgBox("Endereço de entrega inválido", vbInformation, "Informação.")
            TXT_ENDERECO_ENTREGA.Focus()
            Exit Sub
        End If

        'Utilizado para identificar se é alteração ou pedido novo.

        If TXT_ID_ATENDIMENTO.Text <> "" Then
            ' Links the tracking row of the service visit, matched by visit and company, to the
            ' sale id currently in TXT_ID_VENDA.
            sql = "update rastreio_atendimento set id_venda = ? where id_atendimento = ? and id_empresa = ?"
            Criar_Comando(sql, TXT_ID_VENDA.Text, TXT_ID_ATENDIMENTO.Text, frm_menu.TXT_ID_EMPRESA.Text).Execute()
        End If

        ' Every statement below reads TXT_ID_ORCAMENTO and TXT_ID_VENDA, so both id steps run
        ' before any of them.
        Gerar_Id_Orcamento()
        Gerar_Id_Venda()

        vNumero_Contrato = Me.TXT_ID_VENDA.Text

        ' Installment rows for this quote are removed here and rebuilt further down from the
        ' due-date grid, so no stale installments remain.
        sql = "delete from parcelamento where id_orcamento = ? and id_empresa = ?"
        Criar_Comando(sql, TXT_ID_ORCAMENTO.Text, frm_menu.TXT_ID_EMPRESA.Text).Execute()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' One lookup by sale id decides two things: whether the header is inserted or updated,
        ' and, through vVenda_Nova, whether stock and client balance move.
        TB.Open(Criar_Comando("Select * from venda_a where ID_VENDA = ?", TXT_ID_VENDA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' A sale saved before (orc_val 'ven') has already taken its stock and its client's open balance,
        ' so saving it again moves neither.
        Dim vVenda_Nova As Boolean = TB.RecordCount = 0 OrElse TB.Fields("orc_val").Value <> "ven"

        ' With no row for this sale id, the emission date becomes now. Any venda_a row stored for
        ' the same quote and company is deleted, such as the 'orc' row written by
        ' Salvar_Orcamento, so the sale row replaces it.
        If TB.RecordCount = 0 Then
            DT_DATA_EMISSAO.Value = Now
            Criar_Comando("delete from venda_a where id_orcamento = ? and id_empresa = ?", TXT_ID_ORCAMENTO.Text, frm_menu.TXT_ID_EMPRESA.Text).Execute()

            ' The company row supplies contrato_banco for the insert. If the company is not found,
            ' no header row is inserted at all.
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPesq.Open(Criar_Comando("Select * from empresa where id_empresa = ?", frm_menu.TXT_ID_EMPRESA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                TBPesq.MoveFirst()

                ' The net sale value is each installment brought back to today with simple daily
                ' interest. The monthly rate vTaxaJuros is divided by 30. For example, a rate of 3
                ' gives 0,1 per day.
                vvalor_liquido = 0
                Dim vTaxaJurosDia, vP, vNumeroDias, vValor As Double

                vTaxaJurosDia = Me.vTaxaJuros / 30

                For P = 0 To DBG_VENCIMENTOS.RowCount - 1 ' Passar por dentro dos registtos

                    ' Column 1 is read as the installment amount and column 2 as its due date.
                    ' Rows whose amount is zero or negative add nothing.
                    If CDbl(DBG_VENCIMENTOS.Rows(P).Cells(1).Value) > 0 Then
                        Dim vData_Hoje, vVencimento As Date

                        vData_Hoje = Now
                        vVencimento = DBG_VENCIMENTOS.Rows(P).Cells(2).Value

                        ' Days are counted from now to the due date. A due date in the past gives
                        ' a negative count and raises the value.
                        vNumeroDias = DateDiff(DateInterval.Day, vData_Hoje, vVencimento)

                        vP = vNumeroDias * vTaxaJurosDia ' Tempo em Dia x Taxa de Juros Diario

                        ' Example: 1000 due in 60 days at 0,1 per day gives p = 6 and a value of
                        ' 1000 × 0,94 = 940.
                        vValor = CDbl(DBG_VENCIMENTOS.Rows(P).Cells(1).Value) * (1 - (vP / 100))

                        vvalor_liquido = vvalor_liquido + vValor
                    End If

                Next

                ' The new row is marked orc_val 'ven'. dados_financeiros takes vDados_Parcelamento
                ' as it stands now and is rewritten at the end, after the installment text is
                ' rebuilt.
                sql = "insert into venda_a(id_orcamento,data_venda,id_cliente,razao_social,id_cp," & _
                        "descricao_cp,quantidade_parcela_cp,acrescimo_cp,intervalo_cp,coeficiente_cp," & _
                        " primeira_parcela_cp,id_fp,descricao_fp,endereco_entrega,id_usuario,nome_usuario," & _
                        "autenticado,numero_nf,total_geral, observacao,desconto_geral,subtotal,orc_val,id_venda," & _
                        "id_ccusto,descricao_ccusto,valor_custo,data_entrega,valor_recebido,valor_troco," & _
                        "corrigir_valor,corrigir_data, novo_valor,valor_juros,valor_entrada,dados_financeiros," & _
                        "valor_frete,cheque_pre_recebido,rel_cheque_recebido,servico_terminado,pos_venda," & _
                        " id_atendimento,impresso_anexo_um,desconto_01,desconto_02,desconto_03,desconto_04," & _
                        "mercadoria_entregue,id_arquiteto,id_condominio,nome_condominio,id_historico_conta,descricao_historico," & _
                        " d_c,id_conta_contabil,descricao_conta_contabil,lancar_balancete,id_usuario_2,nome_usuario_2," & _
                        "id_usuario_3,nome_usuario_3,id_captador,nome_captador,tipo_despesa,id_empresa," & _
                        "razao_social_empresa,nome_arquiteto, id_financeira,nome_financeira,permitir_alteracao," & _
                        "vlr_icms,vlr_frete,vlr_outros,vlr_vendedor,vlr_indicador,vlr_montador,valor_liquido_venda," & _
                        "produto_chegou,pedido_pago, finalizado,contrato_ok,contrato_banco,venda_cancelada,id_venda_relacionada,emitir_boleto,boleto_emitido,nome_do_computador)" & _
                        " values (?,?,?,?,?, ?,?,'0.00',?,?,?,?,?,?,?, ?,'Nao','00000NFNE',?,?,?,?,'ven',?,?,?,?,?, '0.00','0.00',?,'00',?,?,?, ?,'0.00','Nao','Nao'," & _
                        "'Nao','Nao',?,'Nao','0.00','0.00','0.00','0.00','Nao',?,?,?, ?,?,?,?,?,?,'','','','','','',?,?,?,?, ?,?,'Nao',?,?,?, ?,?,?, ?,'Nao','Nao'," & _
                        "'Nao','Nao',?,'N', ?,?,?,?)"

                Debug.Print(sql)
                ' Quantity and interval pass through CInt, so non-integer text in those boxes
                ' raises an error here. valor_juros is the financed total minus the grand total,
                ' parsed as numbers and sent with a dot.
                Criar_Comando(sql, TXT_ID_ORCAMENTO.Text, Format(DT_DATA_EMISSAO.Value, "yyyy-MM-dd"), TXT_ID_CLIENTE.Text, CMB_NOME_CLIENTE.Text, _
                        TXT_ID_CONDICAO_PAGAMENTO.Text, CMB_NOME_CONDICAO_PAGAMENTO.Text, CInt(TXT_QUANTIDADE_PARCELA.Text), CInt(TXT_INTERVALO.Text), _
                        Replace(TXT_COEFICIENTE.Text, ",", "."), Replace(TXT_PRIMEIRA_PARCELA.Text, ",", "."), TXT_ID_FORMA_PAGAMENTO.Text, _
                        CMB_NOME_FORMA_PAGAMENTO.Text, TXT_ENDERECO_ENTREGA.Text, TXT_ID_VENDEDOR.Text, CMB_NOME_VENDEDOR.Text, Replace(TXT_TOTAL_GERAL.Text, ",", "."), _
                        txt_observacao.Text, Replace(TXT_DESCONTO.Text, ",", "."), Replace(TXT_SUBTOTAL_GERAL.Text, ",", "."), TXT_ID_VENDA.Text, TXT_ID_CCUSTO.Text, _
                        CMB_NOME_CCUSTO.Text, Replace(vValor_Custo, ",", "."), Format(DT_ENTREGAR_EM.Value, "yyyy-MM-dd"), Replace(TXT_VALOR_PARCELA.Text, ",", "."), _
                        Replace(TXT_VALOR_FINAL_FINANCIADO.Text, ",", "."), Replace(CStr(CDbl(TXT_VALOR_FINAL_FINANCIADO.Text) - CDbl(TXT_TOTAL_GERAL.Text)), ",", "."), _
                        Replace(TXT_VALOR_ENTRADA.Text, ",", "."), vDados_Parcelamento, TXT_ID_ATENDIMENTO.Text, TXT_ID_ARQUITETO.Text, TXT_ID_CONDOMINIO.Text, _
                        CMB_NOME_CONDOMINIO.Text, vId_Historico_Conta, vDescricao_Historico, vD_C, vId_Conta_Contabil, vDescricao_Conta_Contabil, vLancar_Balancete, _
                        vTipo_Despesa, frm_menu.TXT_ID_EMPRESA.Text, frm_menu.CMB_RAZAO_EMPRESA.Text, CMB_NOME_ARQUITETO.Text, TXT_ID_FINANCEIRA.Text, _
                        CMB_NOME_FINANCEIRA.Text, Replace(txt_vlr_icms.Text, ",", "."), Replace(txt_vlr_frete.Text, ",", "."), Replace(txt_vlr_outros.Text, ",", "."), _
                        Replace(txt_vlr_vendedor.Text, ",", "."), Replace(txt_vlr_indicador.Text, ",", "."), Replace(txt_vlr_montador.Text, ",", "."), _
                        Replace(vvalor_liquido, ",", "."), TBPesq.Fields("contrato_banco").Value, txt_venda_relacionada.Text, cmb_emitir_boleto.Text, vBoletoEmitido, _
                        vNomeDoComputador).Execute()
            End If
        Else
            ' An existing sale is updated by its quote id. data_venda is not in the list, so the
            ' first emission date is kept.
            sql = "update venda_a set id_cliente = ?, razao_social = ?, id_cp = ?, descricao_cp = ?, quantidade_parcela_cp = ?, acrescimo_cp = '0.00'," & _
                    " intervalo_cp = ?, coeficiente_cp = ?, primeira_parcela_cp = ?, id_fp = ?, id_historico_conta = ?, descricao_historico = ?, d_c = ?," & _
                    " id_conta_contabil = ?, descricao_conta_contabil = ?, lancar_balancete = ?, descricao_fp = ?, endereco_entrega = ?, id_usuario = ?," & _
                    " nome_usuario = ?, autenticado = 'Nao', numero_nf = '00000NFNE', total_geral = ?,  observacao = '', desconto_geral = ?, subtotal = ?," & _
                    " orc_val = 'ven', id_venda = ?, id_ccusto = ?, descricao_ccusto = ?, valor_custo = ?, data_entrega = ?, valor_recebido = '0.00'," & _
                    " valor_troco = '0.00', corrigir_valor = ?, corrigir_data = '00', novo_valor = ?, valor_juros = ?, valor_entrada = ?, dados_financeiros = ?," & _
                    " valor_frete = '0.00', cheque_pre_recebido = 'Nao', rel_cheque_recebido = 'Nao', servico_terminado = 'Nao', pos_venda = 'Nao'," & _
                    " impresso_anexo_um = 'Nao', mercadoria_entregue = 'Nao', id_venda = ?, id_usuario_2 = '', nome_usuario_2 = '', id_usuario_3 = ''," & _
                    " nome_usuario_3 = '', id_captador = '', nome_captador = '', id_empresa = ?, razao_social_empresa = ?, permitir_alteracao = 'Nao'," & _
                    " vlr_icms = ?, vlr_frete = ?, vlr_outros = ?, vlr_vendedor = ?, vlr_indicador = ?, vlr_montador = ?, observacao = ?," & _
                    " id_venda_relacionada = ?, emitir_boleto = ?,boleto_emitido = ?, nome_do_computador = ?, valor_liquido_venda = ? where id_orcamento = ?"

            Debug.Print(sql)
            ' Here valor_liquido_venda is installment ÷ coefficient + down payment, not the
            ' discounted sum used on insert. For example, 500 ÷ 0,1 + 1000 gives 6000.
            Criar_Comando(sql, TXT_ID_CLIENTE.Text, CMB_NOME_CLIENTE.Text, TXT_ID_CONDICAO_PAGAMENTO.Text, CMB_NOME_CONDICAO_PAGAMENTO.Text, TXT_QUANTIDADE_PARCELA.Text, _
                    TXT_INTERVALO.Text, Replace(TXT_COEFICIENTE.Text, ",", "."), TXT_PRIMEIRA_PARCELA.Text, TXT_ID_FORMA_PAGAMENTO.Text, vId_Historico_Conta, _
                    vDescricao_Historico, vD_C, vId_Conta_Contabil, vDescricao_Conta_Contabil, vLancar_Balancete, CMB_NOME_FORMA_PAGAMENTO.Text, _
                    TXT_ENDERECO_ENTREGA.Text, TXT_ID_VENDEDOR.Text, CMB_NOME_VENDEDOR.Text, Replace(TXT_TOTAL_GERAL.Text, ",", "."), _
                    Replace(TXT_DESCONTO.Text, ",", "."), Replace(TXT_SUBTOTAL_GERAL.Text, ",", "."), TXT_ID_VENDA.Text, TXT_ID_CCUSTO.Text, CMB_NOME_CCUSTO.Text, _
                    Replace(vValor_Custo, ",", "."), Format(DT_ENTREGAR_EM.Value, "yyyy-MM-dd"), Replace(TXT_VALOR_PARCELA.Text, ",", "."), _
                    Replace(TXT_VALOR_FINAL_FINANCIADO.Text, ",", "."), Replace(CStr(CDbl(TXT_VALOR_FINAL_FINANCIADO.Text) - CDbl(TXT_TOTAL_GERAL.Text)), ",", "."), _
                    Replace(TXT_VALOR_ENTRADA.Text, ",", "."), vDados_Parcelamento, TXT_ID_VENDA.Text, frm_menu.TXT_ID_EMPRESA.Text, frm_menu.CMB_RAZAO_EMPRESA.Text, _
                    Replace(txt_vlr_icms.Text, ",", "."), Replace(txt_vlr_frete.Text, ",", "."), Replace(txt_vlr_outros.Text, ",", "."), _
                    Replace(txt_vlr_vendedor.Text, ",", "."), Replace(txt_vlr_indicador.Text, ",", "."), Replace(txt_vlr_montador.Text, ",", "."), txt_observacao.Text, _
                    txt_venda_relacionada.Text, cmb_emitir_boleto.Text, vBoletoEmitido, vNomeDoComputador, _
                    Replace(CStr(CDbl(TXT_VALOR_PARCELA.Text) / CDbl(TXT_COEFICIENTE.Text) + CDbl(TXT_VALOR_ENTRADA.Text)), ",", "."), TXT_ID_ORCAMENTO.Text).Execute()

        End If

        ' Runs only after the venda_a row exists. The item rows it handles are read below from
        ' venda_b by the same sale id.
        Salvar_Venda_B()

        ' From here on a failed step is skipped, so that the others still run; vFalha_Venda keeps that
        ' one failed, and the user is told of it below instead of being shown the sale as saved.
        Dim vFalha_Venda As Boolean = False

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from venda_a where id_venda = ?", TXT_ID_VENDA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            Do While TB.EOF = False

                vValor = 0

                ' From here to the end of the procedure, errors are skipped instead of raised.
                ' Running this statement again on each pass resets Err, so the check after the
                ' block sees only the errors of that pass.
                On Error Resume Next

                ' Headers with a total of 10 or less leave the item values untouched.
                If TB.Fields("total_geral").Value > 10 Then
                    ' The factor is net over gross, rounded to five places, then reduced by 2,5%
                    ' and rounded to four. For example, 9000 ÷ 10000 gives 0,9 and then 0,8775.
                    vValor = Format(TB.Fields("valor_liquido_venda").Value / TB.Fields("total_geral").Value, "##0.00000")
                    vValor = Format(vValor * 0.975, "##0.0000")

                    ' Both deflated item columns become valor_total times the same factor. The
                    ' factor is sent with a dot so the SQL reads it as a number.
                    Criar_Comando("update venda_b set valor_deflacionado = (valor_total) *? where id_venda = ?", Replace(CStr(vValor), ",", "."), TXT_ID_VENDA.Text).Execute()
                    Criar_Comando("update venda_b set valor_deflacionado_montagem = (valor_total) *? where id_venda = ?", Replace(CStr(vValor), ",", "."), _
                            TXT_ID_VENDA.Text).Execute()
                End If
                If Err.Number <> 0 Then vFalha_Venda = True

                TB.MoveNext()
            Loop

        End If

        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open(Criar_Comando("Select * from venda_b where id_venda = ?", TXT_ID_VENDA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' quantidade_ambiente stores the number of item rows for the sale, taken from the
        ' client-side cursor count.
        sql = "update venda_a set quantidade_ambiente = ? where id_venda = ?"
        Criar_Comando(sql, TBPesq.RecordCount, TXT_ID_VENDA.Text).Execute()

        Zerando_Dados_Acompanhamento()

        ' Each stage date is now plus the days of that stage and of every stage before it. With 5,
        ' 3 and 2 days, the measurement check is now + 5, financial release now + 8 and project
        ' review now + 10.
        vConferencia_Medida_str = Now.AddDays(vConferencia_Medida_Prev)
        vLiberacao_Financeira_str = Now.AddDays(vConferencia_Medida_Prev + vLiberacao_Financeira_Prev)
        vRevisao_Projeto_str = Now.AddDays(vConferencia_Medida_Prev + vLiberacao_Financeira_Prev + vRevisao_Projeto_Prev)
        vImplantacao_Pedido_str = Now.AddDays(vConferencia_Medida_Prev + vLiberacao_Financeira_Prev + vRevisao_Projeto_Prev + vImplantacao_Pedido_Prev)
        vChegada_Mercadoria_str = Now.AddDays(vConferencia_Medida_Prev + vLiberacao_Financeira_Prev + vRevisao_Projeto_Prev + vImplantacao_Pedido_Prev + vChegada_Mercadoria_Prev)

        vProgramacao_Entrega_str = Now.AddDays(vConferencia_Medida_Prev + vLiberacao_Financeira_Prev + vRevisao_Projeto_Prev + vImplantacao_Pedido_Prev + vChegada_Mercadoria_Prev + vProgramacao_Entrega_Prev)
        vProgramacao_Montagem_str = Now.AddDays(vConferencia_Medida_Prev + vLiberacao_Financeira_Prev + vRevisao_Projeto_Prev + vImplantacao_Pedido_Prev + vChegada_Mercadoria_Prev + vProgramacao_Entrega_Prev + vProgramacao_Montagem_Prev)

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from acompanhamento where id_venda = ?", TXT_ID_VENDA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The follow-up row is inserted only once per sale. Saving the sale again keeps the
        ' planned dates first stored. id_venda_b and observacao start empty.
        If TB.RecordCount = 0 Then

            sql = "insert into acompanhamento(id_venda,data_lancamento,id_cliente,nome_cliente,entrega_inicial_prev,conferencia_medida_prev,liberacao_financeira_prev," & _
                    "revisao_projeto_prev,implantacao_pedido_prev,chegada_mercadoria_prev,programacao_entrega_prev, programacao_montagem_prev,id_venda_b," & _
                    "observacao,id_empresa,razao_social_empresa) values (?, ?,?, ?,?, ?,?,?,?, ?,?,?,'','',?,?)"
            Criar_Comando(sql, TXT_ID_VENDA.Text, Format(DT_DATA_EMISSAO.Value, "yyyy-MM-dd"), TXT_ID_CLIENTE.Text, CMB_NOME_CLIENTE.Text, _
                    Format(DT_ENTREGAR_EM.Value, "yyyy-MM-dd"), Format(CDate(vConferencia_Medida_str), "yyyy-MM-dd"), _
                    Format(CDate(vLiberacao_Financeira_str), "yyyy-MM-dd"), Format(CDate(vRevisao_Projeto_str), "yyyy-MM-dd"), _
                    Format(CDate(vImplantacao_Pedido_str), "yyyy-MM-dd"), Format(CDate(vChegada_Mercadoria_str), "yyyy-MM-dd"), _
                    Format(CDate(vProgramacao_Entrega_str), "yyyy-MM-dd"), Format(CDate(vProgramacao_Montagem_str), "yyyy-MM-dd"), frm_menu.TXT_ID_EMPRESA.Text, _
                    frm_menu.CMB_RAZAO_EMPRESA.Text).Execute()
        End If

        vNumero_Contrato = TXT_ID_VENDA.Text

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from venda_b where id_venda = ?", TXT_ID_VENDA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Stock moves only for a new sale. Each item writes a kardex record and then lowers
        ' estoque_b by its quantity.
        If TB.RecordCount > 0 AndAlso vVenda_Nova Then
            TB.MoveFirst()
            Do While TB.EOF = False
                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' The product is looked up by the item's codigo_produto to read its current stock
                ' before the movement.
                TBPesq.Open(Criar_Comando("select * from produto where id_produto = ?", TB.Fields("codigo_produto").Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If TBPesq.RecordCount > 0 Then

                    On Error Resume Next

                    sql = "insert into kardex (" & _
                            "id_produto," & _
                            "descricao," & _
                            "unidade_medida," & _
                            "quantidade," & _
                            "estoque_anterior," & _
                            "estoque_atual," & _
                            "data_movimento," & _
                            "id_documento," & _
                            "tipo_movimento," & _
                            " descricao_movimento," & _
                            "valor," & _
                            "id_empresa," & _
                            "razao_social_empresa) values (?,?,?,?, ?,?, ?,?,'VENDA','Venda normal do produto. Valor final de venda.',?, ?,?)"

                    ' Previous stock is estoque_a + estoque_b, and current stock is that minus the
                    ' item quantity. For example, 10 + 5 with 3 sold records 15 and then 12.
                    Criar_Comando(sql, TB.Fields("codigo_produto").Value, TB.Fields("descricao_produto").Value, TB.Fields("codigo_um").Value, _
                            Replace(TB.Fields("quantidade").Value, ",", "."), Replace(TBPesq.Fields("estoque_a").Value + TBPesq.Fields("estoque_b").Value, ",", "."), _
                            Replace(TBPesq.Fields("estoque_a").Value + TBPesq.Fields("estoque_b").Value - TB.Fields("quantidade").Value, ",", "."), _
                            Format(Now, "yyyy/MM/dd"), TXT_ID_VENDA.Text, Replace(TB.Fields("valor_final").Value, ",", "."), frm_menu.TXT_ID_EMPRESA.Text, _
                            frm_menu.CMB_RAZAO_EMPRESA.Text).Execute()
                End If

                TBPesq.Close()

                ' Only estoque_b is reduced. In the example above it goes from 5 to 2, while
                ' estoque_a stays at 10.
                sql = "update produto set estoque_b = estoque_b - ? where id_produto = ?"
                Debug.Print(sql)
                Criar_Comando(sql, Replace(CStr(CDbl(TB.Fields("quantidade").Value)), ",", "."), TB.Fields("codigo_produto").Value).Execute()
                ' Err was reset by the On Error statement inside the loop, so this check covers
                ' the kardex insert and the stock update of the current item.
                If Err.Number <> 0 Then vFalha_Venda = True

                TB.MoveNext()
            Loop
        End If

        TB.Close()

        ' Client id "000000" and payment condition id "000000" add nothing to the open balance.
        ' Otherwise, a new sale adds its grand total to valor_aberto.
        If TXT_ID_CLIENTE.Text <> "000000" Then
            If TXT_ID_CONDICAO_PAGAMENTO.Text <> "000000" AndAlso vVenda_Nova Then
                sql = "update cliente set valor_aberto = valor_aberto + ? where id_cliente = ?"
                Debug.Print(sql)
                Criar_Comando(sql, Replace(CStr(CDbl(TXT_TOTAL_GERAL.Text)), ",", "."), TXT_ID_CLIENTE.Text).Execute()
            End If
        End If

        ' The limit check only warns. The sale is already written and the save goes on.
        If vMensagem_Limite_Cliente = "Sim" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from  cliente where id_cliente = ?", TXT_ID_CLIENTE.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                If TB.Fields("valor_aberto").Value > TB.Fields("limite_cobranca").Value Then
                    MsgBox("Limite de compra do cliente ultrapassado. VERIFIQUE.", vbCritical, "Limite.")
                End If
            End If
            TB.Close()
        End If

        ' Marks the service visit as closed and stores the sold value and the emission date.
        sql = "update atendimento set status = 'Fechado', valor_comercializado = ?, data_venda =  ? where id_atendimento = ? and id_empresa = ?"
        Criar_Comando(sql, Replace(TXT_TOTAL_GERAL.Text, ",", "."), Format(DT_DATA_EMISSAO.Value, "yyyy-MM-dd"), TXT_ID_ATENDIMENTO.Text, frm_menu.TXT_ID_EMPRESA.Text).Execute()

        ' Receivables for this sale and installment rows for the quote are deleted and rebuilt
        ' from the grid, so saving again never duplicates them.
        If TXT_ID_VENDA.Text <> "" Then
            sql = "delete from ct_rec where id_titulo = ? and id_empresa = ?"
            Debug.Print(sql)
            Criar_Comando(sql, TXT_ID_VENDA.Text, frm_menu.TXT_ID_EMPRESA.Text).Execute()

            sql = "delete from parcelamento where id_orcamento = ? and id_empresa = ?"
            Criar_Comando(sql, TXT_ID_ORCAMENTO.Text, frm_menu.TXT_ID_EMPRESA.Text).Execute()

            vDados_Parcelamento = ""
            Dim vCabecalho_Cheque As String
            Dim vDados_Cheque As String
            Dim vPri As Boolean = False

            For i = 0 To DBG_VENCIMENTOS.RowCount - 1

                ' Model MPlanej1 builds a fixed-width table for dados_financeiros and stores bank
                ' and branch. Every other model builds a pipe-separated summary and does not store
                ' them.
                If vModelo_Venda = "MPlanej1" Then

                    If vPri = False Then
                        vCabecalho_Cheque = "Vencimento        Valor      F.Pagamento                    Num.Chq.  C/corrente  Banco  Agência"

                    End If

                    sql = "insert into ct_rec(id_titulo,id_parcela,id_cliente,razao_social,valor_principal,valor_juros,valor_multa, valor_desconto,valor_total," & _
                            "data_vencimento,id_fp,data_lancamento,boleto_emitido,duplicata_emitida, status,id_ccusto,id_historico_conta,descricao_historico,d_c," & _
                            "id_conta_contabil,descricao_conta_contabil,lancar_balancete,tipo_despesa,id_empresa,razao_social_empresa, descricao_fp," & _
                            "emitir_boleto) values(?, ?, ?,?, ?,'0.00', '0.00','0.00',?,?, ?, ?,'Nao','Nao','Aberto',?, ?, ?,?,?,?,?,?,?,?,?,?)"

                    ' valor_principal and valor_total both take the grid amount. Interest, fine
                    ' and discount are zero, and each title starts as 'Aberto' with the slip and
                    ' duplicate not yet issued.
                    Criar_Comando(sql, TXT_ID_VENDA.Text, DBG_VENCIMENTOS.Rows(i).Cells("parcela").Value, TXT_ID_CLIENTE.Text, CMB_NOME_CLIENTE.Text, _
                            Replace(DBG_VENCIMENTOS.Rows(i).Cells("valor").Value, ",", "."), Replace(DBG_VENCIMENTOS.Rows(i).Cells("valor").Value, ",", "."), _
                            Format(CDate(DBG_VENCIMENTOS.Rows(i).Cells("vencimento").Value), "yyyy/MM/dd"), TXT_ID_FORMA_PAGAMENTO.Text, _
                            Format(DT_DATA_EMISSAO.Value, "yyyy-MM-dd"), TXT_ID_CCUSTO.Text, vId_Historico_Conta, vDescricao_Historico, vD_C, vId_Conta_Contabil, _
                            vDescricao_Conta_Contabil, vLancar_Balancete, vTipo_Despesa, frm_menu.TXT_ID_EMPRESA.Text, frm_menu.CMB_RAZAO_EMPRESA.Text, _
                            CMB_NOME_FORMA_PAGAMENTO.Text, cmb_emitir_boleto.Text).Execute()

                    sql = "insert into parcelamento(id_orcamento,id_parcela,valor,vencimento,id_empresa,FormaPgto,NCheque,CCorrente,Banco,Agencia) values(?, ?, ?, ?," & _
                            " ?, ?,?,?, ?, ?)"
                    Criar_Comando(sql, TXT_ID_ORCAMENTO.Text, DBG_VENCIMENTOS.Rows(i).Cells("parcela").Value, _
                            Replace(DBG_VENCIMENTOS.Rows(i).Cells("valor").Value, ",", "."), _
                            Format(CDate(DBG_VENCIMENTOS.Rows(i).Cells("vencimento").Value), "yyyy-MM-dd"), frm_menu.TXT_ID_EMPRESA.Text, _
                            DBG_VENCIMENTOS.Rows(i).Cells("formapagto").Value, DBG_VENCIMENTOS.Rows(i).Cells("NCheque").Value, _
                            DBG_VENCIMENTOS.Rows(i).Cells("CCorrente").Value, DBG_VENCIMENTOS.Rows(i).Cells("banco").Value, DBG_VENCIMENTOS.Rows(i).Cells("Agencia").Value).Execute()

                    Dim vDados_Vencimento, vDados_Valor, vDados_FPagto, vDados_NCheque, vDados_CCorrente, vDados_Banco, vDados_Agencia As String

                    vDados_Vencimento = DBG_VENCIMENTOS.Rows(i).Cells("vencimento").Value
                    vDados_Valor = DBG_VENCIMENTOS.Rows(i).Cells("valor").Value
                    vDados_FPagto = Mid(DBG_VENCIMENTOS.Rows(i).Cells("FormaPagto").Value, 1, 30)
                    vDados_NCheque = DBG_VENCIMENTOS.Rows(i).Cells("NCheque").Value & ""
                    vDados_CCorrente = DBG_VENCIMENTOS.Rows(i).Cells("CCorrente").Value & ""
                    vDados_Banco = DBG_VENCIMENTOS.Rows(i).Cells("Banco").Value & ""
                    vDados_Agencia = DBG_VENCIMENTOS.Rows(i).Cells("Agencia").Value & ""

                    ' The columns are fixed width. The due date is padded left to 10 and the
                    ' amount to 15, then come four spaces and the payment form, cut and padded
                    ' right to 30. Cheque number, account, bank and branch are each padded left to
                    ' 10, so "150,00" becomes nine spaces and "150,00".
                    vDados_Cheque = vDados_Vencimento.PadLeft(10, " ") & vDados_Valor.PadLeft(15, " ") & "    " & vDados_FPagto.PadRight(30, " ") & vDados_NCheque.PadLeft(10, " ") & vDados_CCorrente.PadLeft(10, " ") & vDados_Banco.PadLeft(10, " ") & vDados_Agencia.PadLeft(10, " ")

                    ' The header goes in once, before the first row, followed by a line break.
                    ' Each row is then added after its own line break, so a blank line follows the
                    ' header.
                    If vPri = False Then
                        vDados_Parcelamento = vCabecalho_Cheque & vbCrLf
                        vPri = True
                    End If

                    vDados_Parcelamento = vDados_Parcelamento & vbCrLf & vDados_Cheque
                Else

                    sql = "insert into ct_rec(id_titulo,id_parcela,id_cliente,razao_social,valor_principal,valor_juros,valor_multa, valor_desconto,valor_total," & _
                            "data_vencimento,id_fp,data_lancamento,boleto_emitido,duplicata_emitida, status,id_ccusto,id_historico_conta,descricao_historico,d_c," & _
                            "id_conta_contabil,descricao_conta_contabil,lancar_balancete,tipo_despesa,id_empresa,razao_social_empresa,descricao_fp," & _
                            "emitir_boleto) values(?, ?, ?,?, ?,'0.00', '0.00','0.00',?,?, ?, ?,'Nao','Nao','Aberto',?, ?, ?,?,?,?,?,?,?,?,?,?)"

                    Criar_Comando(sql, TXT_ID_VENDA.Text, DBG_VENCIMENTOS.Rows(i).Cells("parcela").Value, TXT_ID_CLIENTE.Text, CMB_NOME_CLIENTE.Text, _
                            Replace(DBG_VENCIMENTOS.Rows(i).Cells("valor").Value, ",", "."), Replace(DBG_VENCIMENTOS.Rows(i).Cells("valor").Value, ",", "."), _
                            Format(CDate(DBG_VENCIMENTOS.Rows(i).Cells("vencimento").Value), "yyyy/MM/dd"), TXT_ID_FORMA_PAGAMENTO.Text, _
                            Format(DT_DATA_EMISSAO.Value, "yyyy-MM-dd"), TXT_ID_CCUSTO.Text, vId_Historico_Conta, vDescricao_Historico, vD_C, vId_Conta_Contabil, _
                            vDescricao_Conta_Contabil, vLancar_Balancete, vTipo_Despesa, frm_menu.TXT_ID_EMPRESA.Text, frm_menu.CMB_RAZAO_EMPRESA.Text, _
                            CMB_NOME_FORMA_PAGAMENTO.Text, cmb_emitir_boleto.Text).Execute()

                    sql = "insert into parcelamento(id_orcamento,id_parcela,valor,vencimento,id_empresa,FormaPgto,NCheque,CCorrente) values(?, ?, ?, ?, ?, ?,?,?)"
                    Criar_Comando(sql, TXT_ID_ORCAMENTO.Text, DBG_VENCIMENTOS.Rows(i).Cells("parcela").Value, _
                            Replace(DBG_VENCIMENTOS.Rows(i).Cells("valor").Value, ",", "."), _
                            Format(CDate(DBG_VENCIMENTOS.Rows(i).Cells("vencimento").Value), "yyyy-MM-dd"), frm_menu.TXT_ID_EMPRESA.Text, _
                            DBG_VENCIMENTOS.Rows(i).Cells("formapagto").Value, DBG_VENCIMENTOS.Rows(i).Cells("NCheque").Value, _
                            DBG_VENCIMENTOS.Rows(i).Cells("CCorrente").Value).Execute()
                    ' Each later check rebuilds the whole entry. The cheque number is added when
                    ' present, and the account is added together with the cheque number, even if
                    ' that number is empty.
                    vDados_Cheque = " Dt.Vcto. " & DBG_VENCIMENTOS.Rows(i).Cells("vencimento").Value & " Vlr. R$. " & Format(CDbl(DBG_VENCIMENTOS.Rows(i).Cells("valor").Value), "#0.00")

                    If DBG_VENCIMENTOS.Rows(i).Cells("NCheque").Value <> "" Then
                        vDados_Cheque = " Dt.Vcto. " & DBG_VENCIMENTOS.Rows(i).Cells("vencimento").Value & " Vlr. R$. " & Format(CDbl(DBG_VENCIMENTOS.Rows(i).Cells("valor").Value), "#0.00") & " Cheque n." & DBG_VENCIMENTOS.Rows(i).Cells("NCheque").Value
                    End If

                    If DBG_VENCIMENTOS.Rows(i).Cells("CCorrente").Value <> "" Then
                        vDados_Cheque = " Dt.Vcto. " & DBG_VENCIMENTOS.Rows(i).Cells("vencimento").Value & " Vlr. R$. " & Format(CDbl(DBG_VENCIMENTOS.Rows(i).Cells("valor").Value), "#0.00") & " Cheque n." & DBG_VENCIMENTOS.Rows(i).Cells("NCheque").Value & " C/C n. " & DBG_VENCIMENTOS.Rows(i).Cells("CCorrente").Value
                    End If

                    ' Entries are joined with "|". Because the text starts empty, the result
                    ' begins with "|".
                    vDados_Parcelamento = vDados_Parcelamento & "|" & vDados_Cheque

                End If
            Next
        End If

        ' Stores the installment text built above, replacing what the header insert or update
        ' wrote.
        sql = "update venda_a set dados_financeiros = ? where id_venda = ?"
        Criar_Comando(sql, vDados_Parcelamento, TXT_ID_VENDA.Text).Execute()
        If Err.Number <> 0 Then vFalha_Venda = True

        ' On a partial save, the procedure stops before the grid is cleared and the reports open,
        ' so the form still shows the data.
        If vFalha_Venda Then
            MsgBox("A venda não foi gravada por completo (estoque, saldo do cliente ou parcelas). Verifique.", MsgBoxStyle.Critical, "Erro.")
            Exit Sub
        End If

        DBG_VENCIMENTOS.Rows.Clear()

        vPesquisa0 = TXT_ID_VENDA.Text

        vPesquisa1 = TXT_ID_ATENDIMENTO.Text
        vPesquisa2 = TXT_ID_ATENDIMENTO.Text

        ' The PDF folder is the visit id followed by the company id, the same name used when the
        ' client folders are created. A remote server is reached through drive v:.
        If vServidor = "localhost" Then
            vPesquisa1 = "c:\renvavo\clientes\" & TXT_ID_ATENDIMENTO.Text & frm_menu.TXT_ID_EMPRESA.Text & "\pedido_venda.pdf"
            vPesquisa2 = "c:\renvavo\clientes\" & TXT_ID_ATENDIMENTO.Text & frm_menu.TXT_ID_EMPRESA.Text & "\contrato_venda.pdf"
        Else
            vPesquisa1 = "v:\\renvavo\\clientes\\" & TXT_ID_ATENDIMENTO.Text & frm_menu.TXT_ID_EMPRESA.Text & "\pedido_venda.pdf"
            vPesquisa2 = "v:\\renvavo\\clientes\\" & TXT_ID_ATENDIMENTO.Text & frm_menu.TXT_ID_EMPRESA.Text & "\contrato_venda.pdf"
        End If

        If TXT_ID_VENDA.Text <> "" Then

            If TXT_ID_ARQUITETO.Text <> "" Then
                vTipo_Indicador = "A"
                vStatus_Ponto = "1"
            Else
                vTipo_Indicador = "C"
                vStatus_Ponto = "0"
            End If

            Dim TotalX As Double
            ' Net value is installment ÷ coefficient + down payment, the same formula as the
            ' header update. Referral credits are created only above 2500.
            TotalX = (TXT_VALOR_PARCELA.Text / TXT_COEFICIENTE.Text) + TXT_VALOR_ENTRADA.Text

            If TotalX > 2500 Then
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open(Criar_Comando("Select * from controle_indicador where id_venda_1 = ?", TXT_ID_VENDA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                ' The client's credit row is created only once per sale.
                If TB.RecordCount = 0 Then
                    Dim xx As Integer

                    ' Credit is one point per 100, stored in an Integer, which rounds to the
                    ' nearest whole number and sends halves to the even one. For example, 6050
                    ' gives 60,5 and then 60.
                    xx = TotalX / 100

                    Criar_Comando("insert into controle_indicador (id_venda_1,data_venda_1,valor_bruto_venda,valor_liquido_venda,id_cliente_1,razao_social_1,id_cliente_2,razao_social_2,valor_credito,id_venda_2,telefone_cliente_2,status,valor_credito_terceiro,tipo_indicador,pontos_utilizados) values (?, ?,?,?,?,?,?, ?,?,'',?, '0','0','C','0')", TXT_ID_VENDA.Text, _
                            Format(DT_DATA_EMISSAO.Value, "yyyy/MM/dd"), Replace(TXT_TOTAL_GERAL.Text, ",", "."), Replace(TotalX, ",", "."), TXT_ID_CLIENTE.Text, _
                            CMB_NOME_CLIENTE.Text, vIdCod_Indicador, vNome_Indicador, xx, TXT_TELEFONE_01.Text).Execute()

                    If TXT_ID_ARQUITETO.Text <> "" Then
                        ' When an architect is set, a second row of type 'A' gets half the
                        ' client's points. For example, 60 gives 30, with the status taken from
                        ' vStatus_Ponto.
                        xx = xx / 2
                        Criar_Comando("insert into controle_indicador (id_venda_1,data_venda_1,valor_bruto_venda,valor_liquido_venda,id_cliente_1,razao_social_1,id_cliente_2,razao_social_2,valor_credito,id_venda_2,telefone_cliente_2,status,valor_credito_terceiro,tipo_indicador,pontos_utilizados) values (?, ?,?,?,?,?,?, ?,?,'',?, ?,'0','A','0')", TXT_ID_VENDA.Text, _
                                Format(DT_DATA_EMISSAO.Value, "yyyy/MM/dd"), Replace(TXT_TOTAL_GERAL.Text, ",", "."), Replace(TotalX, ",", "."), TXT_ID_ARQUITETO.Text, _
                                CMB_NOME_ARQUITETO.Text, vIdCod_Indicador, vNome_Indicador, xx, TXT_TELEFONE_01.Text, vStatus_Ponto).Execute()
                    End If

                End If

                ' When this sale was referred by another sale, the referrer earns half a point per
                ' 100 of this sale.
                If txt_idvenda_indicador.Text <> "" Then
                    TB = New ADODB.Recordset
                    TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TB.Open(Criar_Comando("Select * from controle_indicador where id_venda_1 = ?", txt_idvenda_indicador.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    Dim y, w As Integer
                    If TB.RecordCount > 0 Then
                        TB.MoveFirst()
                        ' Example: a net value of 6000 gives w = 30. A stored third-party credit
                        ' of 10 becomes 40, and a status of '0' is raised to '1'.
                        w = TotalX / 100 / 2
                        y = TB.Fields("valor_credito_terceiro").Value
                        Criar_Comando("update controle_indicador set valor_credito_terceiro = ? where id_venda_1 = ?", y + w, txt_idvenda_indicador.Text).Execute()
                        Criar_Comando("update controle_indicador set status = '1' where id_venda_1 = ? and status = '0'", txt_idvenda_indicador.Text).Execute()
                    Else
                        ' When the referring sale has no credit row yet, one is created from its
                        ' venda_a row. Its own credit is its net value ÷ 100, and its status is 1.
                        TBPesq = New ADODB.Recordset
                        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        TBPesq.Open(Criar_Comando("Select * from venda_a where id_venda = ?", txt_idvenda_indicador.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If TBPesq.RecordCount > 0 Then
                            TBPesq.MoveFirst()
                            vStatus_Ponto_Terceiro = 1
                            w = TBPesq.Fields("valor_liquido_venda").Value / 100
                            Criar_Comando("insert into controle_indicador (id_venda_1,valor_bruto_venda,valor_liquido_venda,id_cliente_1,razao_social_1,id_cliente_2,razao_social_2,valor_credito,id_venda_2,telefone_cliente_2,status,valor_credito_terceiro,tipo_indicador,pontos_utilizados,data_venda_1) values (?, ?,?,?,?,'', '',?,'','', ?,'0','C','0',?)", txt_idvenda_indicador.Text, _
                                    Replace(TBPesq.Fields("total_geral").Value, ",", "."), Replace(TBPesq.Fields("valor_liquido_venda").Value, ",", "."), _
                                    TBPesq.Fields("id_cliente").Value, TBPesq.Fields("razao_social").Value, w, vStatus_Ponto_Terceiro, _
                                    Format(TBPesq.Fields("data_venda").Value, "yyyy/MM/dd")).Execute()

                            w = TotalX / 100 / 2
                            y = TB.Fields("valor_credito_terceiro").Value
                            Criar_Comando("update controle_indicador set valor_credito_terceiro = ? where id_venda_1 = ?", y + w, txt_idvenda_indicador.Text).Execute()

                            Criar_Comando("update controle_indicador set status = '1' where id_venda_1 = ? and status = '0'", txt_idvenda_indicador.Text).Execute()
                        End If
                    End If
                End If

            End If

        End If

        ' The link is written both ways. The related sale's id_venda_relacionada is pointed at
        ' this sale.
        If txt_venda_relacionada.Text <> "" Then
            Criar_Comando("update venda_a set id_venda_relacionada = ? where id_venda = ?", TXT_ID_VENDA.Text, txt_venda_relacionada.Text).Execute()
        End If

        ' The contract report depends on vModelo_Venda. Any other model value opens no report.
        If vModelo_Venda = "MPlanej" Or vModelo_Venda = "MPlanejRS" Then
            frm_rel_cad_venda.MdiParent = frm_menu
            frm_rel_cad_venda.Show()
        ElseIf vModelo_Venda = "MPlanej1" Then
            frm_rel_cad_venda1.MdiParent = frm_menu
            frm_rel_cad_venda1.Show()
        ElseIf vModelo_Venda = "MPlanejLg" Then
            frm_rel_cad_venda_logo.MdiParent = frm_menu
            frm_rel_cad_venda_logo.Show()
        End If

        ' Runs last, so every step above can still read the form boxes.
        Call Limpar_Form()

    End Sub

End Class
