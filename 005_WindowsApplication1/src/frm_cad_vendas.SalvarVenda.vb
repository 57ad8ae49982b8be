' Saves the sales form to the database, either as a quote or as a finished sale, depending on
' which option button is checked. A quote only inserts or updates its header row in venda_a, keyed
' by the quote id. A sale first passes a chain of validations and gets a sale number from the
' empresa counter when it has none. It then writes the header, marks the item rows as sold, moves
' stock through kardex and produto, raises the client's open balance and rebuilds the receivable
' installments. Every SQL text gets its values through Parametro, one "?" per call in reading
' order, while the recordset TB and the text sql are shared and reused after each close.
Partial Public Class frm_cad_vendas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All inputs come from the form's controls and from module-level settings. In the sale branch
    ''' every validation runs before the first database write, so an early Exit Sub after a message
    ''' leaves the database untouched.
    ''' </summary>
    Private Sub Rotina_Salvar_Venda()
        Dim cmd As ADODB.Command
        ' Quote branch. The row is saved with orc_val 'orc' and without an id_venda, and none of
        ' the stock, balance or receivable steps of the sale branch run.
        If opt_orcamento.Checked = True Then
            TB = New ADODB.Recordset
            With TB
                .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' A client-side cursor is used so that RecordCount gives the real row count, which
                ' the insert-or-update choice below depends on.
                .Open(Criar_Comando("Select * from venda_a where id_orcamento = ?", txt_id_orcamento.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            End With
            ' No venda_a row for this quote id yet, so one is inserted. Otherwise the existing row
            ' is rewritten in place.
            If TB.RecordCount = 0 Then
                TB.Close()
                cmd = Criar_Comando("")
                ' Fixed literals such as '0.00', 'Nao', the '00000NFNE' placeholder and the empty
                ' transport fields take no parameter, so only the Parametro calls create "?"
                ' marks. A new column must get its Parametro call at the same place in the text as
                ' its name. Commas in decimal text become dots, so "1234,56" is sent as "1234.56".
                sql = "insert into venda_a(id_orcamento,data_venda,id_cliente,razao_social,id_cp,descricao_cp,quantidade_parcela_cp," &
               "acrescimo_cp,intervalo_cp,coeficiente_cp, primeira_parcela_cp,id_fp,descricao_fp,endereco_entrega,id_transportadora,razao_social_transportadora,id_usuario,nome_usuario,autenticado,numero_nf,total_geral, " &
               "comissao,observacao,desconto_geral,subtotal,orc_val,id_ccusto,descricao_ccusto,valor_custo,data_entrega,valor_recebido,valor_troco,corrigir_valor,corrigir_data, " &
               "novo_valor,valor_juros,valor_entrada,dados_financeiros,valor_frete,codigo_municipio,cheque_pre_recebido,rel_cheque_recebido,servico_terminado,pos_venda, " &
                "id_atendimento,desconto_01,desconto_02,desconto_03,desconto_04,desconto_05,id_arquiteto,id_condominio,nome_condominio,id_usuario_2,nome_usuario_2,id_usuario_3,nome_usuario_3,id_captador,nome_captador,tipo_despesa,id_empresa) values (" &
               Parametro(cmd, txt_id_orcamento.Text) & "," & Parametro(cmd, Format(dt_data_emissao.Value, "yyyy-MM-dd")) & "," & Parametro(cmd, txt_cliente.Text) & "," & Parametro(cmd, cmb_cliente.Text) &
               "," & Parametro(cmd, txt_id_cp.Text) & ", " & Parametro(cmd, cmb_cp.Text) & "," & Parametro(cmd, txt_quantidade_parcela.Text) & ",'0.00'," & Parametro(cmd, txt_intervalo_cp.Text) &
               "," & Parametro(cmd, Replace(txt_indice_financeiro.Text, ",", ".")) & "," & Parametro(cmd, txt_primeira_parcela.Text) &
               "," & Parametro(cmd, txt_id_fp.Text) & "," & Parametro(cmd, cmb_fp.Text) & "," & Parametro(cmd, txt_endereco_entrega.Text) & ",'" & "" &
               "','" & "" & "'," & Parametro(cmd, txt_usuario.Text) & ", " & Parametro(cmd, cmb_usuario.Text) & ",'Nao','00000NFNE'," & Parametro(cmd, Replace(txt_total.Text, ",", ".")) &
               ",'0.00'," & Parametro(cmd, txt_observacao.Text) & "," & Parametro(cmd, Replace(txt_desconto.Text, ",", ".")) & "," & Parametro(cmd, Replace(txt_sub_total.Text, ",", ".")) &
               ",'orc'," & Parametro(cmd, txt_ccusto.Text) & "," & Parametro(cmd, cmb_ccusto.Text) & "," & Parametro(cmd, Replace(vValor_Custo, ",", ".")) &
               "," & Parametro(cmd, Format(dt_entregar_em.Value, "yyyy-MM-dd")) & ", '0.00','0.00'," & Parametro(cmd, Replace(txt_valor_parcela.Text, ",", ".")) &
               ",'00'," & Parametro(cmd, Replace(txt_valor_final_financiado.Text, ",", ".")) & ",'0.00','0.00','" & "" & "','0.00','" &
               "', 'Nao','Nao','Nao','Nao'," & Parametro(cmd, txt_atendimento.Text) & ",'0.00','0.00','0.00','0.00','0.00'," & Parametro(cmd, txt_id_arquiteto.Text) &
               "," & Parametro(cmd, txt_id_condominio.Text) & "," & Parametro(cmd, txt_nome_condominio.Text) & "," & Parametro(cmd, txt_usuario_2.Text) & "," & Parametro(cmd, cmb_usuario_2.Text) &
               "," & Parametro(cmd, txt_usuario_3.Text) & "," & Parametro(cmd, cmb_usuario_3.Text) & "," & Parametro(cmd, txt_captador.Text) & "," & Parametro(cmd, cmb_captador.Text) & "," & Parametro(cmd, vTipo_Despesa) & "," & Parametro(cmd, frm_menu.TXT_ID_EMPRESA.Text) & ")"
                ' The printed text shows "?" marks rather than the bound values.
                Debug.Print(sql)
                cmd.CommandText = sql: cmd.Execute()
                Carregar_Grid_Produtos()
                '----------------------------------------REFERENCIAL PRODUTO-------------------------------------
                dbg_produto.Rows.Clear()
            Else
                ' The update writes the same fixed values as the insert, so saving a quote again
                ' resets the flags, the commission and the placeholder note number.
                TB.Close()
                cmd = Criar_Comando("")
                sql = "update venda_a set data_venda = " & Parametro(cmd, Format(dt_data_emissao.Value, "yyyy-MM-dd")) & ", " &
                "id_cliente = " & Parametro(cmd, txt_cliente.Text) & ", " &
                "razao_social = " & Parametro(cmd, cmb_cliente.Text) & ", " &
                "id_cp = " & Parametro(cmd, txt_id_cp.Text) & ", " &
                "descricao_cp = " & Parametro(cmd, cmb_cp.Text) & ", " &
                "quantidade_parcela_cp = " & Parametro(cmd, txt_quantidade_parcela.Text) & ", " &
                "acrescimo_cp = '" & "0.00" & "', " &
                "intervalo_cp = " & Parametro(cmd, txt_intervalo_cp.Text) & ", " &
                "coeficiente_cp = " & Parametro(cmd, Replace(txt_indice_financeiro.Text, ",", ".")) & ", " &
                "primeira_parcela_cp = " & Parametro(cmd, txt_primeira_parcela.Text) & ", " &
                "id_fp = " & Parametro(cmd, txt_id_fp.Text) & ", " &
                "descricao_fp = " & Parametro(cmd, cmb_fp.Text) & ", " &
                "endereco_entrega = " & Parametro(cmd, txt_endereco_entrega.Text) & ", " &
                "id_transportadora = '" & "" & "', " &
                "razao_social_transportadora = '" & "" & "', " &
                "id_usuario = " & Parametro(cmd, txt_usuario.Text) & ", " &
                "nome_usuario = " & Parametro(cmd, cmb_usuario.Text) & ", " &
                "autenticado = 'Nao', " &
                "numero_nf = '00000NFNE', " &
                "total_geral = " & Parametro(cmd, Replace(txt_total.Text, ",", ".")) & ", " &
                "comissao = '" & "0.00" & "', " &
                "observacao = " & Parametro(cmd, txt_observacao.Text) & ", " &
                "desconto_geral = " & Parametro(cmd, Replace(txt_desconto.Text, ",", ".")) & ", " &
                "subtotal = " & Parametro(cmd, Replace(txt_sub_total.Text, ",", ".")) & ", " &
                "orc_val = 'orc', " &
                "id_ccusto = " & Parametro(cmd, txt_ccusto.Text) & ", " &
                "descricao_ccusto = " & Parametro(cmd, cmb_ccusto.Text) & ", " &
                "valor_custo = " & Parametro(cmd, Replace(vValor_Custo, ",", ".")) & ", " &
                "data_entrega = " & Parametro(cmd, Format(dt_entregar_em.Value, "yyyy-MM-dd")) & ", " &
                "valor_recebido = '0.00', " &
                "valor_troco = '0.00', " &
                "corrigir_valor = " & Parametro(cmd, Replace(txt_valor_parcela.Text, ",", ".")) & ", " &
                "corrigir_data = '" & "00" & "', " &
                "novo_valor = " & Parametro(cmd, Replace(txt_valor_final_financiado.Text, ",", ".")) & ", " &
                "valor_juros = " & Parametro(cmd, Replace((txt_valor_final_financiado.Text - txt_total.Text), ",", ".")) & ", " &
                "valor_entrada = " & Parametro(cmd, Replace(txt_valor_entrada.Text, ",", ".")) & ", " &
                "dados_financeiros = '" & "" & "', " &
                "valor_frete = '0.00', " &
                "codigo_municipio = '" & "" & "', " &
                "cheque_pre_recebido = 'Nao', " &
                "rel_cheque_recebido = 'Nao', " &
                "servico_terminado = 'Nao', " &
                "pos_venda = 'Nao', " &
                "desconto_01 = '0.00', " &
                "desconto_02 = '0.00', " &
                "desconto_03 = '0.00', " &
                "desconto_04 = '0.00', " &
                "desconto_05 = '0.00', " &
                "id_arquiteto = " & Parametro(cmd, txt_id_arquiteto.Text) & ", " &
                "id_atendimento = " & Parametro(cmd, txt_atendimento.Text) & ", " &
                "id_condominio = " & Parametro(cmd, txt_id_condominio.Text) & ", " &
                "id_usuario_2 = " & Parametro(cmd, txt_usuario_2.Text) & ", " &
                "nome_usuario_2 = " & Parametro(cmd, cmb_usuario_2.Text) & ", " &
                "id_usuario_3 = " & Parametro(cmd, txt_usuario_3.Text) & ", " &
                "nome_usuario_3 = " & Parametro(cmd, cmb_usuario_3.Text) & ", " &
                "id_captador = " & Parametro(cmd, txt_captador.Text) & ", " &
                "nome_captador = " & Parametro(cmd, cmb_captador.Text) & ", " &
                "nome_condominio = " & Parametro(cmd, txt_nome_condominio.Text) & " where  id_orcamento = " & Parametro(cmd, txt_id_orcamento.Text)
                Debug.Print(sql)
                cmd.CommandText = sql: cmd.Execute()
                Carregar_Grid_Produtos()
            End If

            ' The ids are copied out before the three Limpar_ calls clear the form fields they
            ' come from.
            vNumero_Contrato = txt_id_venda.Text
            vPesquisa0 = txt_id_orcamento.Text
            Limpar_Dados_Cliente()
            Limpar_Dados_Pedido()
            Limpar_Dados_Produto()
        ElseIf opt_venda.Checked = True Then
            ' pesquisar_fp runs before the checks below read the payment fields.
            pesquisar_fp()
            ' AndAlso keeps an empty entry field from being compared with 0. In VB, converting ""
            ' to a number throws.
            If txt_primeira_parcela.Text = "1" And txt_valor_entrada.Text <> "" AndAlso txt_valor_entrada.Text = 0 Then
                MsgBox("Dados inválidos para faturamento. Parcelamento com entrada e valor da entrada não informado.", MsgBoxStyle.Information, "Informação.")
                txt_valor_entrada.Focus()
                Exit Sub
            End If
            ' Condition id "000001" clears the financed amount, the installment value and the
            ' fixed day before the remaining checks run.
            If txt_id_cp.Text = "000001" Then
                txt_valor_financiar.Text = "0,00"
                txt_valor_parcela.Text = "0,00"
                txt_dia.Text = ""
            End If
            ' This empty check must come before the comparison with 0 below, which uses And and
            ' would throw on empty text.
            If txt_valor_entrada.Text = "" Then
                MsgBox("Campo de entrada não pode ser vazio.", MsgBoxStyle.Information, "Informação")
                Exit Sub
            End If
            ' A first installment offset of "0" needs a nonzero down payment.
            If txt_primeira_parcela.Text = "0" And txt_valor_entrada.Text = 0 Then
                MsgBox("Esta condição de pagamento exige que seja informada o valor de entrada.", MsgBoxStyle.Critical, "Falta de dados.")
                txt_valor_entrada.Focus()
                Exit Sub
            End If
            If txt_valor_parcela.Text = "" Then
                MsgBox("Campo valor da parcela não pode ser vazio.", MsgBoxStyle.Information, "Informação")
                Exit Sub
            End If
            ' These two checks apply only when the matching setting is "Sim".
            If vAgendamento_Obrigatorio = "Sim" Then
                If opt_entrega_futura_sim.Checked = False Then
                    MsgBox("Obrigatório informar a data de entrega.", MsgBoxStyle.Information, "Falta de informação")
                    opt_entrega_futura_nao.Focus()
                    Exit Sub
                End If
            End If
            If vId_Atendimento_Na_Venda = "Sim" Then
                If txt_atendimento.Text = "" Then
                    MsgBox("Obrigatório informar o ID do atendimento.", MsgBoxStyle.Information, "Falta de informação")
                    txt_atendimento.Focus()
                    Exit Sub
                End If
            End If
            ' Payment method, payment condition and finance company are required for every sale,
            ' whatever the settings say.
            If txt_id_fp.Text = "" Then
                MsgBox("Obrigatório informar o ID da forma de pagamento.", MsgBoxStyle.Information, "Informação.")
                cmb_fp.Focus()
                Exit Sub
            End If
            If txt_id_cp.Text = "" Then
                MsgBox("Obrigatório informar o ID da condição de pagamento.", MsgBoxStyle.Information, "Informação.")
                cmb_cp.Focus()
                Exit Sub
            End If
            If cmb_financeira.Text = "" Then
                MsgBox("Obrigatório informar a Financeira.", MsgBoxStyle.Information, "Informação")
                cmb_financeira.Focus()
                Exit Sub
            End If
            ' With this setting on, each missing client field stops the save, shows the client
            ' group box and moves focus to that field. The checks run in order, so only the first
            ' gap is reported.
            If vObrigatorio_Dados_Cliente = "Sim" Then
                If txt_cliente.Text = "" Then
                    MsgBox("Obrigatório informar o cliente.", MsgBoxStyle.Information, "Falta de informação.")
                    cmb_cliente.Focus()
                    Exit Sub
                End If
                If txt_endereco_cliente.Text = "" Then
                    MsgBox("Obrigatório informar o endereço do cliente.", MsgBoxStyle.Information, "Falta de informação.")
                    grp_cliente.Visible = True
                    txt_endereco_cliente.Focus()
                    Exit Sub
                End If
                If txt_bairro_cliente.Text = "" Then
                    MsgBox("Obrigatório informar o bairro do cliente.", MsgBoxStyle.Information, "Falta de informação.")
                    grp_cliente.Visible = True
                    txt_bairro_cliente.Focus()
                    Exit Sub
                End If
                If txt_cidade_cliente.Text = "" Then
                    MsgBox("Obrigatório informar a cidade do cliente.", MsgBoxStyle.Information, "Falta de informação.")
                    grp_cliente.Visible = True
                    txt_cidade_cliente.Focus()
                    Exit Sub
                End If
                If txt_uf_cliente.Text = "" Then
                    MsgBox("Obrigatório informar a U.F. do cliente.", MsgBoxStyle.Information, "Falta de informação.")
                    grp_cliente.Visible = True
                    txt_uf_cliente.Focus()
                    Exit Sub
                End If
                If txt_telefone_cliente.Text = "" Then
                    MsgBox("Obrigatório informar o telefone do cliente.", MsgBoxStyle.Information, "Falta de informação.")
                    grp_cliente.Visible = True
                    txt_telefone_cliente.Focus()
                    Exit Sub
                End If
                If txt_cpf_cliente.Text = "" Then
                    MsgBox("Obrigatório informar o cpf do cliente.", MsgBoxStyle.Information, "Falta de informação.")
                    grp_cliente.Visible = True
                    txt_cpf_cliente.Focus()
                    Exit Sub
                End If
                If txt_rg_cliente.Text = "" Then
                    MsgBox("Obrigatório informar o R.G. do cliente.", MsgBoxStyle.Information, "Falta de informação.")
                    grp_cliente.Visible = True
                    txt_rg_cliente.Focus()
                    Exit Sub
                End If
                If txt_endereco_entrega.Text = "" Then
                    MsgBox("Obrigatório informar o endereço de entrega da venda.", MsgBoxStyle.Information, "Falta de informação.")
                    txt_endereco_entrega.Focus()
                    Exit Sub
                End If
            End If
            ' A sale number is assigned only when the form has none, so saving an existing sale
            ' again keeps its number and leaves the counter alone.
            If txt_id_venda.Text = "" Then
                TB = New ADODB.Recordset
                With TB
                    .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    .Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                End With
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    ' The first empresa row holds the next sale number. An empty value closes the
                    ' form and stops the save before anything is written.
                    If TB.Fields("prox_venda").Value <> "" Then
                        txt_id_venda.Text = TB.Fields("prox_venda").Value
                        ' For example, "123" becomes "000000123".
                        txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0")
                    Else
                        MsgBox("Verifique o cadastro de empresa. Falta o número da venda. Não será possível continuar como orçamento/venda.", MsgBoxStyle.Critical, "Erro.")
                        Me.Close()
                        TB.Close()
                        Exit Sub
                    End If
                    cmd = Criar_Comando("")
                    ' The text plus 1 is computed as a number, so "000000123" gives 124, and the
                    ' counter is stored without the padding.
                    sql = "update empresa set prox_venda = " & Parametro(cmd, txt_id_venda.Text + 1)
                    cmd.CommandText = sql: cmd.Execute()
                Else
                    ' With no empresa row at all, the form closes and the save stops.
                    MsgBox("Erro no cadastro da empresa. Falta registro.", MsgBoxStyle.Critical, "Erro.")
                    Me.Close()
                    TB.Close()
                    Exit Sub
                End If
                TB.Close()
            End If

            'ENVIANDO MENSAGEM SMS_________________________________________________________________

            On Error Resume Next

            ' Errors in this block are skipped because of the On Error Resume Next above. A failed
            ' message or counter update does not stop the save. Each of the two destinations that
            ' is filled gets one message and adds one to quantidade_sms.
            If vUsar_SMS = "Sim" Then
                If vVenda_SMS = "Sim" Then
                    If vDestino_1_SMS <> "" Then
                        Dim qx As New WebServicePelvatec.ServicosPelvatec
                        ' The message carries the sale number, the total as typed and the store
                        ' identification setting. The service's reply is kept in vPesquisa0.
                        vPesquisa0 = qx.enviarSMS(vUsuarioSMS, vSenhaSMS, vDestino_1_SMS, "Venda de n. " & txt_id_venda.Text & " no valor de R$." & txt_total.Text & " feita na loja " & vIdentificacao_Origem_SMS)
                        sql = "update empresa set quantidade_sms = quantidade_sms + 1"
                        Conexao.Execute(sql)
                    End If
                    If vDestino_2_SMS <> "" Then
                        Dim qx As New WebServicePelvatec.ServicosPelvatec
                        vPesquisa0 = qx.enviarSMS(vUsuarioSMS, vSenhaSMS, vDestino_2_SMS, "Venda de n. " & txt_id_venda.Text & " no valor de R$." & txt_total.Text & " feita na loja " & vIdentificacao_Origem_SMS)
                        sql = "update empresa set quantidade_sms = quantidade_sms + 1"
                        Conexao.Execute(sql)
                    End If
                End If
            End If

            '__________________________________________________________________________________________

            On Error GoTo 0

            ' Links the tracking row of this service record to the sale number.
            If txt_atendimento.Text <> "" Then
                cmd = Criar_Comando("")
                sql = "update rastreio_atendimento set id_venda = " & Parametro(cmd, txt_id_venda.Text) & " where id_atendimento = " & Parametro(cmd, txt_atendimento.Text)
                cmd.CommandText = sql: cmd.Execute()
            End If
            Zerando_Dados_Acompanhamento()
            ' Each milestone date adds up the planned days of every earlier stage. With planned
            ' days of 2, 3 and 5, conference falls at now+2, financial release at now+5 and
            ' project review at now+10.
            vConferencia_Medida_str = Now.AddDays(vConferencia_Medida_Prev)
            vLiberacao_Financeira_str = Now.AddDays(vConferencia_Medida_Prev + vLiberacao_Financeira_Prev)
            vRevisao_Projeto_str = Now.AddDays(vConferencia_Medida_Prev + vLiberacao_Financeira_Prev + vRevisao_Projeto_Prev)
            vImplantacao_Pedido_str = Now.AddDays(vConferencia_Medida_Prev + vLiberacao_Financeira_Prev + vRevisao_Projeto_Prev + vImplantacao_Pedido_Prev)
            vChegada_Mercadoria_str = Now.AddDays(vConferencia_Medida_Prev + vLiberacao_Financeira_Prev + vRevisao_Projeto_Prev + vImplantacao_Pedido_Prev + vChegada_Mercadoria_Prev)
            vProgramacao_Entrega_str = Now.AddDays(vConferencia_Medida_Prev + vLiberacao_Financeira_Prev + vRevisao_Projeto_Prev + vImplantacao_Pedido_Prev + vChegada_Mercadoria_Prev + vProgramacao_Entrega_Prev)
            vProgramacao_Montagem_str = Now.AddDays(vConferencia_Medida_Prev + vLiberacao_Financeira_Prev + vRevisao_Projeto_Prev + vImplantacao_Pedido_Prev + vChegada_Mercadoria_Prev + vProgramacao_Entrega_Prev + vProgramacao_Montagem_Prev)
            cmd = Criar_Comando("")
            ' This tracking row is inserted on every sale save, with empty id_venda_b and
            ' observacao. The milestone values are parsed back with CDate and sent as yyyy-MM-dd.
            sql = "insert into acompanhamento(id_venda,data_lancamento,id_cliente,nome_cliente,entrega_inicial_prev,conferencia_medida_prev,liberacao_financeira_prev,revisao_projeto_prev,implantacao_pedido_prev,chegada_mercadoria_prev,programacao_entrega_prev, programacao_montagem_prev,id_venda_b,observacao,id_empresa) values (" &
                    Parametro(cmd, txt_id_venda.Text) & ", " & Parametro(cmd, Format(dt_data_emissao.Value, "yyyy-MM-dd")) & "," & Parametro(cmd, txt_cliente.Text) & ", " & Parametro(cmd, cmb_cliente.Text) & "," & Parametro(cmd, Format(dt_entregar_em.Value, "yyyy-MM-dd")) &
                    ", " & Parametro(cmd, Format(CDate(vConferencia_Medida_str), "yyyy-MM-dd")) & "," & Parametro(cmd, Format(CDate(vLiberacao_Financeira_str), "yyyy-MM-dd")) & "," & Parametro(cmd, Format(CDate(vRevisao_Projeto_str), "yyyy-MM-dd")) &
                    "," & Parametro(cmd, Format(CDate(vImplantacao_Pedido_str), "yyyy-MM-dd")) & ", " & Parametro(cmd, Format(CDate(vChegada_Mercadoria_str), "yyyy-MM-dd")) & "," & Parametro(cmd, Format(CDate(vProgramacao_Entrega_str), "yyyy-MM-dd")) &
                    "," & Parametro(cmd, Format(CDate(vProgramacao_Montagem_str), "yyyy-MM-dd")) & ",'" & "" & "','" & "" & "'," & Parametro(cmd, frm_menu.TXT_ID_EMPRESA.Text) & ")"
            cmd.CommandText = sql: cmd.Execute()
            ' The lookup reads the row as it was before this save. OrElse in vVenda_Nova makes
            ' sure orc_val is read only when a row exists.
            TB = New ADODB.Recordset
            With TB
                .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                .Open(Criar_Comando("Select * from venda_a where id_orcamento = ?", txt_id_orcamento.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            End With
            ' A sale saved before (orc_val 'ven') has already taken its stock and its client's open
            ' balance, so saving it again moves neither.
            Dim vVenda_Nova As Boolean = TB.RecordCount = 0 OrElse TB.Fields("orc_val").Value <> "ven"
            ' No row for the quote: the sale header is inserted directly with orc_val 'ven' and
            ' the sale number.
            If TB.RecordCount = 0 Then
                TB.Close()
                cmd = Criar_Comando("")
                ' CInt makes the installment count and the interval fail at once on non-numeric
                ' text. valor_juros subtracts the total text from the financed text as numbers, so
                ' "1100,50" minus "1000,00" gives 100.5, which is sent as "100.5".
                ' dados_financeiros takes whatever vDados_Parcelamento holds now, and the
                ' installment loop replaces it later.
                sql = "insert into venda_a(id_orcamento,data_venda,id_cliente,razao_social,id_cp,descricao_cp,quantidade_parcela_cp," &
                "acrescimo_cp,intervalo_cp,coeficiente_cp, primeira_parcela_cp,id_fp,descricao_fp,endereco_entrega,id_usuario,nome_usuario,autenticado,numero_nf,total_geral, " &
               "observacao,desconto_geral,subtotal,orc_val,id_venda,id_ccusto,descricao_ccusto,valor_custo,data_entrega,valor_recebido,valor_troco,corrigir_valor,corrigir_data, " &
               "novo_valor,valor_juros,valor_entrada,dados_financeiros,valor_frete,cheque_pre_recebido,rel_cheque_recebido,servico_terminado,pos_venda, " &
               "id_atendimento,impresso_anexo_um,desconto_01,desconto_02,desconto_03,desconto_04,mercadoria_entregue,id_arquiteto,id_condominio,nome_condominio,id_historico_conta,descricao_historico, " &
               "d_c,id_conta_contabil,descricao_conta_contabil,lancar_balancete,id_usuario_2,nome_usuario_2,id_usuario_3,nome_usuario_3,id_captador,nome_captador,tipo_despesa,id_empresa) values (" &
               Parametro(cmd, txt_id_orcamento.Text) & "," & Parametro(cmd, Format(dt_data_emissao.Value, "yyyy-MM-dd")) & "," & Parametro(cmd, txt_cliente.Text) & "," & Parametro(cmd, cmb_cliente.Text) &
               "," & Parametro(cmd, txt_id_cp.Text) & ", " & Parametro(cmd, cmb_cp.Text) & "," & Parametro(cmd, CInt(txt_quantidade_parcela.Text)) & ",'0.00'," & Parametro(cmd, CInt(txt_intervalo_cp.Text)) &
               "," & Parametro(cmd, Replace(txt_indice_financeiro.Text, ",", ".")) & "," & Parametro(cmd, Replace(txt_primeira_parcela.Text, ",", ".")) & "," & Parametro(cmd, txt_id_fp.Text) & "," & Parametro(cmd, cmb_fp.Text) & "," & Parametro(cmd, txt_endereco_entrega.Text) &
               "," & Parametro(cmd, txt_usuario.Text) & ", " & Parametro(cmd, cmb_usuario.Text) & ",'Nao','00000NFNE'," & Parametro(cmd, Replace(txt_total.Text, ",", ".")) & "," & Parametro(cmd, txt_observacao.Text) & "," & Parametro(cmd, Replace(txt_desconto.Text, ",", ".")) & "," & Parametro(cmd, Replace(txt_sub_total.Text, ",", ".")) & ",'ven'," & Parametro(cmd, txt_id_venda.Text) & "," & Parametro(cmd, txt_ccusto.Text) & "," & Parametro(cmd, cmb_ccusto.Text) &
               "," & Parametro(cmd, Replace(vValor_Custo, ",", ".")) & "," & Parametro(cmd, Format(dt_entregar_em.Value, "yyyy-MM-dd")) & ", '0.00','0.00'," & Parametro(cmd, Replace(txt_valor_parcela.Text, ",", ".")) & ",'00'," & Parametro(cmd, Replace(txt_valor_final_financiado.Text, ",", ".")) & "," & Parametro(cmd, Replace((txt_valor_final_financiado.Text - txt_total.Text), ",", ".")) & "," & Parametro(cmd, Replace(txt_valor_entrada.Text, ",", ".")) & ", " & Parametro(cmd, vDados_Parcelamento) & ",'0.00','Nao','Nao','Nao','Nao'," & Parametro(cmd, txt_atendimento.Text) & ",'Nao','0.00','0.00','0.00','0.00','Nao'," & Parametro(cmd, txt_id_arquiteto.Text) & "," & Parametro(cmd, txt_id_condominio.Text) & "," & Parametro(cmd, txt_nome_condominio.Text) & ", " &
               Parametro(cmd, vId_Historico_Conta) & "," & Parametro(cmd, vDescricao_Historico) & "," & Parametro(cmd, vD_C) & "," & Parametro(cmd, vId_Conta_Contabil) & "," & Parametro(cmd, vDescricao_Conta_Contabil) & "," & Parametro(cmd, vLancar_Balancete) & "," & Parametro(cmd, txt_usuario_2.Text) & "," & Parametro(cmd, cmb_usuario_2.Text) & "," & Parametro(cmd, txt_usuario_3.Text) & "," & Parametro(cmd, cmb_usuario_3.Text) & "," & Parametro(cmd, txt_captador.Text) & "," & Parametro(cmd, cmb_captador.Text) & "," & Parametro(cmd, vTipo_Despesa) & "," & Parametro(cmd, frm_menu.TXT_ID_EMPRESA.Text) & ")"
                Debug.Print(sql)
                cmd.CommandText = sql: cmd.Execute()
                '----------------------------------Inserindo produtos na tabela venda---------------
                Carregar_Grid_Produtos()
            Else
                TB.Close()
                cmd = Criar_Comando("")
                ' Turns the existing quote row into a sale: sets orc_val 'ven' and the sale
                ' number, writes the accounting fields and resets the delivery and print flags to
                ' 'Nao'.
                sql = "update venda_a set data_venda = " & Parametro(cmd, Format(dt_data_emissao.Value, "yyyy-MM-dd")) & ", " &
                "id_cliente = " & Parametro(cmd, txt_cliente.Text) & ", " &
                "razao_social = " & Parametro(cmd, cmb_cliente.Text) & ", " &
                "id_cp = " & Parametro(cmd, txt_id_cp.Text) & ", " &
                "descricao_cp = " & Parametro(cmd, cmb_cp.Text) & ", " &
                "quantidade_parcela_cp = " & Parametro(cmd, txt_quantidade_parcela.Text) & ", " &
                "acrescimo_cp = '" & "0.00" & "', " &
                "intervalo_cp = " & Parametro(cmd, txt_intervalo_cp.Text) & ", " &
                "coeficiente_cp = " & Parametro(cmd, Replace(txt_indice_financeiro.Text, ",", ".")) & ", " &
                "primeira_parcela_cp = " & Parametro(cmd, txt_primeira_parcela.Text) & ", " &
                "id_fp = " & Parametro(cmd, txt_id_fp.Text) & ", " &
                "id_historico_conta = " & Parametro(cmd, vId_Historico_Conta) & ", " &
                "descricao_historico = " & Parametro(cmd, vDescricao_Historico) & ", " &
                "d_c = " & Parametro(cmd, vD_C) & ", " &
                "id_conta_contabil = " & Parametro(cmd, vId_Conta_Contabil) & ", " &
                "descricao_conta_contabil = " & Parametro(cmd, vDescricao_Conta_Contabil) & ", " &
                "lancar_balancete = " & Parametro(cmd, vLancar_Balancete) & ", " &
                "descricao_fp = " & Parametro(cmd, cmb_fp.Text) & ", " &
                "endereco_entrega = " & Parametro(cmd, txt_endereco_entrega.Text) & ", " &
                "id_usuario = " & Parametro(cmd, txt_usuario.Text) & ", " &
                "nome_usuario = " & Parametro(cmd, cmb_usuario.Text) & ", " &
                "autenticado = 'Nao', " &
                "numero_nf = '00000NFNE', " &
                "total_geral = " & Parametro(cmd, Replace(txt_total.Text, ",", ".")) & ", " &
                " observacao = " & Parametro(cmd, txt_observacao.Text) & ", " &
                "desconto_geral = " & Parametro(cmd, Replace(txt_desconto.Text, ",", ".")) & ", " &
                "subtotal = " & Parametro(cmd, Replace(txt_sub_total.Text, ",", ".")) & ", " &
                "orc_val = 'ven', " &
                "id_venda = " & Parametro(cmd, txt_id_venda.Text) & ", " &
                "id_ccusto = " & Parametro(cmd, txt_ccusto.Text) & ", " &
                "descricao_ccusto = " & Parametro(cmd, cmb_ccusto.Text) & ", " &
                "valor_custo = " & Parametro(cmd, Replace(vValor_Custo, ",", ".")) & ", " &
                "data_entrega = " & Parametro(cmd, Format(dt_entregar_em.Value, "yyyy-MM-dd")) & ", " &
                "valor_recebido = '0.00', " &
                "valor_troco = '0.00', " &
                "corrigir_valor = " & Parametro(cmd, Replace(txt_valor_parcela.Text, ",", ".")) & ", " &
                "corrigir_data = '" & "00" & "', " &
                "novo_valor = " & Parametro(cmd, Replace(txt_valor_final_financiado.Text, ",", ".")) & ", " &
                "valor_juros = " & Parametro(cmd, Replace((txt_valor_final_financiado.Text - txt_total.Text), ",", ".")) & ", " &
                "valor_entrada = " & Parametro(cmd, Replace(txt_valor_entrada.Text, ",", ".")) & ", " &
                "dados_financeiros = " & Parametro(cmd, vDados_Parcelamento) & ", " &
                "valor_frete = '0.00', " &
                "cheque_pre_recebido = 'Nao', " &
                "rel_cheque_recebido = 'Nao', " &
                "servico_terminado = 'Nao', " &
                "pos_venda = 'Nao', " &
                "impresso_anexo_um = 'Nao', " &
                "id_atendimento = " & Parametro(cmd, txt_atendimento.Text) & ", " &
                "mercadoria_entregue = 'Nao', " &
                "id_arquiteto = " & Parametro(cmd, txt_id_arquiteto.Text) & ", " &
                "id_venda = " & Parametro(cmd, txt_id_venda.Text) & ", " &
                "id_condominio = " & Parametro(cmd, txt_id_condominio.Text) & ", " &
                "id_usuario_2 = " & Parametro(cmd, txt_usuario_2.Text) & ", " &
                "nome_usuario_2 = " & Parametro(cmd, cmb_usuario_2.Text) & ", " &
                "id_usuario_3 = " & Parametro(cmd, txt_usuario_3.Text) & ", " &
                "nome_usuario_3 = " & Parametro(cmd, cmb_usuario_3.Text) & ", " &
                "id_captador = " & Parametro(cmd, txt_captador.Text) & ", " &
                "nome_captador = " & Parametro(cmd, cmb_captador.Text) & ", " &
                "nome_condominio = " & Parametro(cmd, txt_nome_condominio.Text) & " where id_orcamento = " & Parametro(cmd, txt_id_orcamento.Text)
                Debug.Print(sql)
                cmd.CommandText = sql: cmd.Execute()
            End If

            enviando_sms()

            vNumero_Contrato = txt_id_venda.Text

            ' The item rows must receive the sale number before the select below, which finds
            ' items by id_venda. For a quote being converted now, that select would find nothing
            ' without this update.
            cmd = Criar_Comando("")
            sql = "update venda_b set orc_val = 'ven', " &
            "id_venda = " & Parametro(cmd, txt_id_venda.Text) & " where id_orcamento = " & Parametro(cmd, txt_id_orcamento.Text)
            cmd.CommandText = sql: cmd.Execute()
            TB = New ADODB.Recordset
            With TB
                .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                .Open(Criar_Comando("Select * from venda_b where id_venda = ?", txt_id_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            End With
            ' Stock moves only for a new sale, so saving an existing sale again does not take
            ' stock a second time.
            If TB.RecordCount > 0 AndAlso vVenda_Nova Then
                TB.MoveFirst()
                While Not TB.EOF
                    TBPesq = New ADODB.Recordset
                    With TBPesq
                        .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        .Open(Criar_Comando("select * from produto where id_produto = ?", TB.Fields("codigo_produto").Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    End With
                    ' The kardex entry records stock before and after as estoque_a plus estoque_b.
                    ' With 10 and 5 on hand and 3 sold, it stores 15 and 12. Errors in this insert
                    ' are skipped.
                    If TBPesq.RecordCount > 0 Then
                        On Error Resume Next
                        cmd = Criar_Comando("")
                        sql = "insert into kardex " &
                    "(id_produto," &
                    "descricao," &
                    "unidade_medida," &
                    "quantidade," &
                    "estoque_anterior," &
                    "estoque_atual," &
                    "data_movimento," &
                    "id_documento," &
                    "tipo_movimento, " &
                    "descricao_movimento," &
                    "valor) " &
                    "values (" & Parametro(cmd, TB.Fields("codigo_produto").Value) & "," &
                     Parametro(cmd, TB.Fields("descricao_produto").Value) & "," &
                     Parametro(cmd, TB.Fields("codigo_um").Value) & "," &
                      Parametro(cmd, Replace(CStr(TB.Fields("quantidade").Value), ",", ".")) & ", " &
                    Parametro(cmd, Replace(TBPesq.Fields("estoque_a").Value + TBPesq.Fields("estoque_b").Value, ",", ".")) & "," &
                    Parametro(cmd, Replace((TBPesq.Fields("estoque_a").Value + TBPesq.Fields("estoque_b").Value) - TB.Fields("quantidade").Value, ",", ".")) & ", " &
                    Parametro(cmd, Format(Now, "yyyy/MM/dd")) & "," & Parametro(cmd, txt_id_venda.Text) & ",'" & "VENDA" & "','" &
                     "Venda normal do produto. Valor final de venda." & "'," & Parametro(cmd, Replace(TB.Fields("valor_final").Value, ",", ".")) & ")"
                        cmd.CommandText = sql: cmd.Execute()
                        On Error GoTo 0
                    End If
                    TBPesq.Close()
                    cmd = Criar_Comando("")
                    ' The quantity is taken off estoque_b alone, for every item, whether or not
                    ' the product lookup found a row. CDbl then CStr turns "2,5" into the number
                    ' 2.5 and back to "2,5", which is sent as "2.5".
                    sql = "update produto set estoque_b = estoque_b - " & Parametro(cmd, Replace(CStr(CDbl(TB.Fields("quantidade").Value)), ",", ".")) & " where id_produto = " & Parametro(cmd, TB.Fields("codigo_produto").Value)
                    Debug.Print(sql)
                    cmd.CommandText = sql: cmd.Execute()
                    TB.MoveNext()
                End While
            End If
            TB.Close()
            ' Client "000000", an empty client and condition "000000" leave the open balance
            ' unchanged. So does saving an existing sale again.
            If txt_cliente.Text <> "000000" And txt_cliente.Text <> "" Then
                If txt_id_cp.Text <> "000000" AndAlso vVenda_Nova Then
                    cmd = Criar_Comando("")
                    sql = "update cliente set valor_aberto = valor_aberto + " & Parametro(cmd, Replace(CStr(CDbl(txt_total.Text)), ",", ".")) & " where id_cliente = " & Parametro(cmd, txt_cliente.Text)
                    Debug.Print(sql)
                    cmd.CommandText = sql: cmd.Execute()
                End If
            End If
            ' The limit is checked after the balance increase above, so this sale's total counts
            ' toward it. Only a warning is shown, and the save still goes ahead.
            If vMensagem_Limite_Cliente = "Sim" Then
                TB = New ADODB.Recordset
                With TB
                    .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    .Open(Criar_Comando("Select * from  cliente where id_cliente = ?", txt_cliente.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                End With
                If TB.RecordCount > 0 Then
                    If TB.Fields("valor_aberto").Value > TB.Fields("limite_cobranca").Value Then
                        MsgBox("Limite de compra do cliente ultrapassado. VERIFIQUE.", MsgBoxStyle.Critical, "Limite.")
                    End If
                End If
                TB.Close()
            End If
            ' Closes the service record named in the form and stores the sale total and the issue
            ' date on it.
            cmd = Criar_Comando("")
            sql = "update atendimento set status = 'Fechado', " &
                      "valor_comercializado = " & Parametro(cmd, Replace(txt_total.Text, ",", ".")) & ", " &
                      "data_venda =  " & Parametro(cmd, Format(dt_data_emissao.Value, "yyyy-MM-dd")) & " where id_atendimento = " & Parametro(cmd, txt_atendimento.Text)
            cmd.CommandText = sql: cmd.Execute()
            ' A fixed day of "0" or "00" counts as no fixed day in the due-date rules below.
            If txt_id_venda.Text <> "" Then
                If txt_dia.Text = "0" Or txt_dia.Text = "00" Then
                    txt_dia.Text = ""
                End If
                vDados_Parcelamento = ""
                cmd = Criar_Comando("")
                ' Existing installments of this sale are deleted first, so a repeated save
                ' rebuilds them instead of adding duplicates.
                sql = "delete from ct_rec where id_titulo = " & Parametro(cmd, txt_id_venda.Text)
                Debug.Print(sql)
                cmd.CommandText = sql: cmd.Execute()
                vContador = 1
                ' Formatting and parsing again drops the time part of the picker's value. Parsing
                ' with CDate relies on the current culture reading the day first.
                vData_Vencimento = CDate(Format(dt_data_dia.Value, "dd/MM/yyyy"))
                ' Parsing the installment count with CInt means a count of 0 creates no
                ' installments.
                While vContador <= CInt(txt_quantidade_parcela.Text)
                    ' A nonzero down payment becomes the first installment's value. Otherwise the
                    ' first installment is a regular one.
                    If vContador = 1 Then
                        If CDbl(txt_valor_entrada.Text) > 0 Then
                            vValor_Parcelas = CDbl(txt_valor_entrada.Text)
                        Else
                            vValor_Parcelas = CDbl(txt_valor_parcela.Text)
                        End If
                        ' The first due date has four cases. An offset with no fixed day means
                        ' base date plus offset days. No offset with a fixed day means that day in
                        ' the current month. No offset and no fixed day means today. An offset and
                        ' a fixed day means base date plus offset, then moved to the fixed day in
                        ' that month.
                        If CInt(txt_primeira_parcela.Text) > 0 And txt_dia.Text = "" Then
                            vData_Vencimento = vData_Vencimento.AddDays(CInt(txt_primeira_parcela.Text))
                        Else
                            If CInt(txt_primeira_parcela.Text) = 0 And txt_dia.Text <> "" Then
                                vData_Vencimento = CDate(Format(Now, "dd/MM/yyyy"))
                                ' A fixed day above 28 is capped by month: February gives 28 and
                                ' April, June, September and November give 30. So day 31 in June
                                ' becomes the 30th, and day 29 in February becomes the 28th.
                                If CInt(txt_dia.Text) > 28 Then
                                    Select Case CStr(DateAndTime.Month(vData_Vencimento))
                                        Case "2"
                                            vData_Vencimento = CDate("28/" & Format(vData_Vencimento, "MM-yyyy"))
                                        Case "4", "6", "9", "11"
                                            vData_Vencimento = CDate("30/" & Format(vData_Vencimento, "MM-yyyy"))
                                        Case Else
                                            vData_Vencimento = CDate(txt_dia.Text & "/" & Format(vData_Vencimento, "MM-yyyy"))
                                    End Select
                                Else
                                    vData_Vencimento = CDate(txt_dia.Text & "/" & Format(vData_Vencimento, "MM/yyyy"))
                                End If
                            Else
                                If CInt(txt_primeira_parcela.Text) = 0 And txt_dia.Text = "" Then
                                    vData_Vencimento = CDate(Format(Now, "dd/MM/yyyy"))
                                Else
                                    If CInt(txt_primeira_parcela.Text) > 0 And txt_dia.Text <> "" Then
                                        vData_Vencimento = vData_Vencimento.AddDays(CInt(txt_primeira_parcela.Text))
                                        If CInt(txt_dia.Text) > 28 Then
                                            Select Case CStr(DateAndTime.Month(vData_Vencimento))
                                                Case "2"
                                                    vData_Vencimento = CDate("28/" & Format(vData_Vencimento, "MM-yyyy"))
                                                Case "4", "6", "9", "11"
                                                    vData_Vencimento = CDate("30/" & Format(vData_Vencimento, "MM-yyyy"))
                                                Case Else
                                                    vData_Vencimento = CDate(txt_dia.Text & "/" & Format(vData_Vencimento, "MM-yyyy"))
                                            End Select
                                        Else
                                            vData_Vencimento = CDate(txt_dia.Text & "/" & Format(vData_Vencimento, "MM/yyyy"))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Else
                        ' Later installments use the regular installment value. Without a fixed
                        ' day they step by the condition's interval in days, so a 30-day interval
                        ' from a due date on the 5th gives the 4th or the 5th of the next month,
                        ' depending on the month's length.
                        vValor_Parcelas = CDbl(txt_valor_parcela.Text)
                        If txt_dia.Text = "" Then
                            vData_Vencimento = vData_Vencimento.AddDays(CInt(txt_intervalo_cp.Text))
                        Else
                            ' With a fixed day, each installment moves one month and then onto
                            ' that day, capped as above. Day 31 after a due date in March lands on
                            ' April 30.
                            vData_Vencimento = vData_Vencimento.AddMonths(1)
                            If CInt(txt_dia.Text) > 28 Then
                                Select Case CStr(DateAndTime.Month(vData_Vencimento))
                                    Case "2"
                                        vData_Vencimento = CDate("28/" & Format(vData_Vencimento, "MM-yyyy"))

                                    Case "4", "6", "9", "11"
                                        vData_Vencimento = CDate("30/" & Format(vData_Vencimento, "MM-yyyy"))
                                    Case Else
                                        vData_Vencimento = CDate(txt_dia.Text & "/" & Format(vData_Vencimento, "MM-yyyy"))
                                End Select
                            Else
                                vData_Vencimento = CDate(txt_dia.Text & "/" & Format(vData_Vencimento, "MM/yyyy"))
                            End If
                        End If
                    End If
                    ' Receivable rows are written only when the label reads "Sim". Each row's
                    ' number is the counter padded to three digits, so 1 becomes "001". Principal
                    ' and total are both the installment value, with zero interest, fine and
                    ' discount.
                    If lbl_lancar_financeiro.Text = "Sim" Then
                        cmd = Criar_Comando("")
                        sql = "insert into ct_rec(" &
                        "id_titulo," &
                        "id_parcela," &
                        "id_cliente," &
                        "razao_social," &
                        "valor_principal," &
                        "valor_juros," &
                        "valor_multa, " &
                        "valor_desconto," &
                        "valor_total," &
                        "data_vencimento," &
                        "id_fp," &
                        "data_lancamento," &
                        "boleto_emitido," &
                        "duplicata_emitida, " &
                        "status," &
                        "id_ccusto," &
                        "id_historico_conta," &
                        "descricao_historico," &
                        "d_c," &
                        "id_conta_contabil," &
                        "descricao_conta_contabil," &
                        "lancar_balancete," &
                        "tipo_despesa) " &
                        "values(" & Parametro(cmd, txt_id_venda.Text) & ", " & Parametro(cmd, vContador.ToString().PadLeft(3, "0")) & ", " & Parametro(cmd, txt_cliente.Text) & "," & Parametro(cmd, cmb_cliente.Text) & ", " & Parametro(cmd, Replace(vValor_Parcelas, ",", ".")) & ",'0.00', '0.00','0.00'," & Parametro(cmd, Replace(vValor_Parcelas, ",", ".")) & "," & Parametro(cmd, Format(vData_Vencimento, "yyyy-MM-dd")) & ", " & Parametro(cmd, txt_id_fp.Text) & ", " & Parametro(cmd, Format(dt_data_emissao.Value, "yyyy-MM-dd")) & ",'Nao','Nao','Aberto'," & Parametro(cmd, txt_ccusto.Text) & ", " & Parametro(cmd, vId_Historico_Conta) & ", " & Parametro(cmd, vDescricao_Historico) & "," & Parametro(cmd, vD_C) & "," & Parametro(cmd, vId_Conta_Contabil) & "," & Parametro(cmd, vDescricao_Conta_Contabil) & "," & Parametro(cmd, vLancar_Balancete) & "," & Parametro(cmd, vTipo_Despesa) & ")"
                    End If
                    Debug.Print(sql)
                    cmd.CommandText = sql: cmd.Execute()
                    vContador = vContador + 1
                    ' Builds the readable schedule, with each installment's due date and value
                    ' such as "Vlr. R$. 250.00", separated by " | ".
                    vDados_Parcelamento = vDados_Parcelamento & " Dt.Vcto. " & vData_Vencimento & " Vlr. R$. " & Format(vValor_Parcelas, "####0.00") & "   |   "
                End While
                cmd = Criar_Comando("")
                ' Overwrites the schedule stored when the header was saved with the one just
                ' built.
                sql = "update venda_a set dados_financeiros = " & Parametro(cmd, vDados_Parcelamento) & " where id_venda = " & Parametro(cmd, txt_id_venda.Text)
                cmd.CommandText = sql: cmd.Execute()
                dbg_produto.Rows.Clear()
                vPesquisa0 = txt_id_venda.Text
                vPesquisa1 = txt_atendimento.Text
                vPesquisa2 = txt_atendimento.Text
                ' The paths of the order and contract PDFs are built from the service record id. A
                ' "localhost" server uses a local drive path, and any other server uses a network
                ' share on that server.
                If vServidor = "localhost" Then
                    vPesquisa1 = "c:\renvavo\clientes\" & txt_atendimento.Text & "\pedido_venda.pdf"
                    vPesquisa2 = "c:\renvavo\clientes\" & txt_atendimento.Text & "\contrato_venda.pdf"
                Else
                    vPesquisa1 = "\\" & vServidor & "\renvavo\clientes\" & txt_atendimento.Text & "\pedido_venda.pdf"
                    vPesquisa2 = "\\" & vServidor & "\renvavo\clientes\" & txt_atendimento.Text & "\contrato_venda.pdf"
                End If
                Limpar_Dados_Cliente()
                Limpar_Dados_Pedido()
                Limpar_Dados_Produto()
                ' The model setting picks the report form that is shown. A value outside these
                ' five shows no report.
                If vModelo_Venda = "MPlanej" Or vModelo_Venda = "MPlanejRS" Then
                    frm_rel_cad_venda.Show()
                Else
                    If vModelo_Venda = "MPlanejLg" Then
                        frm_rel_cad_venda_logo.Show()
                    Else
                        If vModelo_Venda = "Comercial" Then
                            frm_rel_cad_venda_comercial.Show()
                        Else
                            If vModelo_Venda = "GranMarm" Then
                                frm_rel_cad_vendas_GranMarm.Show()
                            End If
                        End If
                    End If
                End If


            End If


        End If
    End Sub

    ''' <summary>
    ''' Appends the value to the command as its next string parameter and returns the "?" that
    ''' stands for it in the SQL text, so values bind in the order they are written. A string left
    ''' unset (Nothing) goes as empty text, as it did when it was concatenated into the SQL.
    ''' </summary>
    Private Function Parametro(ByVal cmd As ADODB.Command, ByVal valor As String) As String
        ' Numbers passed in, such as the result of CInt, arrive already converted to text, so
        ' every parameter is sent as variable-length Unicode text. Len of Nothing or of an empty
        ' string is 0, so the size floor of 1 keeps the declared size positive.
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), If(valor, "")))
        Return "?"
    End Function

End Class
