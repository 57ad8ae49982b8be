' Saves the sales form either as a quote or as a sale, depending on which option button is
' checked. A quote only inserts or updates its venda_a row keyed by id_orcamento, then clears the
' form and opens the quote report. A sale first validates the form and takes the next sale number
' from empresa when none is set. It then sends optional SMS notices, records a follow-up schedule
' and writes venda_a. After that it moves the quote's venda_b items to the sale, lowers stock with
' kardex entries, raises the client's open balance and rebuilds the receivable installments in
' ct_rec before opening the sale report. All SQL goes through Comando_Sql, which binds each ?
' placeholder by position, so every argument list must match its statement's placeholder order
' exactly.
Imports ADODB
Imports System.Data.SqlClient
Imports WindowsApplication1.WeBServiceBr
Imports WindowsApplication1.WebServicePelvatec
Partial Public Class frm_cad_vendas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads everything from the form controls and shared module variables (TB, sql, vPesquisa0,
    ''' vModelo_Venda and the v* configuration flags) rather than from parameters. Every Exit Sub in
    ''' the sale branch leaves before this routine writes to the database.
    ''' </summary>
    Private Sub Rotina_Salvar_Venda()
        ' The quote branch runs no validation and leaves txt_id_venda as it is.
        If opt_orcamento.Checked = True Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Looks up an existing venda_a row for this quote number to choose between insert and
            ' update. Passing the Command as the source makes the recordset use the command's
            ' connection, which is why the connection argument is left empty.
            TB.Open(Comando_Sql("Select * from venda_a where id_orcamento = ?", txt_id_orcamento.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount = 0 Then
                TB.Close()
                ' New quote: orc_val is fixed to 'orc', numero_nf to '00000NFNE', and commission,
                ' freight, interest, entry and the five discounts to zero. Each ? is filled in
                ' order from the argument list below, so a column added here needs its value at
                ' the same position there.
                sql = "insert into venda_a(id_orcamento,data_venda,id_cliente,razao_social,id_cp,descricao_cp,quantidade_parcela_cp,acrescimo_cp,intervalo_cp,coeficiente_cp, " &
                      "primeira_parcela_cp,id_fp,descricao_fp,endereco_entrega,id_transportadora,razao_social_transportadora,id_usuario,nome_usuario,autenticado,numero_nf,total_geral, " &
                      "comissao,observacao,desconto_geral,subtotal,orc_val,id_ccusto,descricao_ccusto,valor_custo,data_entrega,valor_recebido,valor_troco,corrigir_valor,corrigir_data, " &
                      "novo_valor,valor_juros,valor_entrada,dados_financeiros,valor_frete,codigo_municipio,cheque_pre_recebido,rel_cheque_recebido,servico_terminado,pos_venda, " &
                      "id_atendimento,desconto_01,desconto_02,desconto_03,desconto_04,desconto_05,id_arquiteto,id_condominio,nome_condominio,id_usuario_2,nome_usuario_2,id_usuario_3,nome_usuario_3,id_captador,nome_captador,tipo_despesa) values (?,?,?,?,?, ?,?,'0.00',?,?,?,?,?,?,'','',?, ?,'Nao','00000NFNE',?,'0.00',?,?,?,'orc',?,?,?,?, '0.00','0.00',?,'00',?,'0.00','0.00','','0.00','', 'Nao','Nao','Nao','Nao',?,'0.00','0.00','0.00','0.00','0.00',?,?,?,?,?,?,?,?,?,?)"
                Debug.Print(sql)
                ' Decimal text on the form uses a comma, so each money field is rewritten with a
                ' dot ('150,75' becomes '150.75'), and dates are sent as yyyy-MM-dd.
                Comando_Sql(sql, txt_id_orcamento.Text, Format(dt_data_emissao.Value, "yyyy-MM-dd"), txt_cliente.Text, cmb_cliente.Text, txt_id_cp.Text, cmb_cp.Text, txt_quantidade_parcela.Text, txt_intervalo_cp.Text, Replace(txt_indice_financeiro.Text, ",", "."), txt_primeira_parcela.Text, txt_id_fp.Text, cmb_fp.Text, txt_endereco_entrega.Text, txt_usuario.Text, cmb_usuario.Text, Replace(txt_total.Text, ",", "."), txt_observacao.Text, Replace(txt_desconto.Text, ",", "."), Replace(txt_sub_total.Text, ",", "."), txt_ccusto.Text, cmb_ccusto.Text, Replace(vValor_Custo, ",", "."), Format(dt_entregar_em.Value, "yyyy-MM-dd"), Replace(txt_valor_parcela.Text, ",", "."), Replace(txt_valor_final_financiado.Text, ",", "."), txt_atendimento.Text, txt_id_arquiteto.Text, txt_id_condominio.Text, txt_nome_condominio.Text, txt_usuario_2.Text, cmb_usuario_2.Text, txt_usuario_3.Text, cmb_usuario_3.Text, txt_captador.Text, cmb_captador.Text, vTipo_Despesa).Execute()
                Carregar_Grid_Produtos()
                ' The product grid is emptied only after a first insert; an update leaves the grid
                ' as Carregar_Grid_Produtos filled it.
                dbg_produto.Rows.Clear()
            Else
                TB.Close()
                ' Existing quote: unlike the insert, valor_juros and valor_entrada are taken from
                ' the form here, and the row stays an 'orc' quote.
                sql = "update venda_a set data_venda = ?, id_cliente = ?, razao_social = ?, id_cp = ?, descricao_cp = ?, quantidade_parcela_cp = ?, acrescimo_cp = '0.00', intervalo_cp = ?, coeficiente_cp = ?, primeira_parcela_cp = ?, id_fp = ?, descricao_fp = ?, endereco_entrega = ?, id_transportadora = '', razao_social_transportadora = '', id_usuario = ?, nome_usuario = ?, autenticado = 'Nao', numero_nf = '00000NFNE', total_geral = ?, comissao = '0.00', observacao = ?, desconto_geral = ?, subtotal = ?, orc_val = 'orc', id_ccusto = ?, descricao_ccusto = ?, valor_custo = ?, data_entrega = ?, valor_recebido = '0.00', valor_troco = '0.00', corrigir_valor = ?, corrigir_data = '', novo_valor = ?, valor_juros = ?, valor_entrada = ?, dados_financeiros = '', valor_frete = '0.00', codigo_municipio = '', cheque_pre_recebido = 'Nao', rel_cheque_recebido = 'Nao', servico_terminado = 'Nao', pos_venda = 'Nao', desconto_01 = '0.00', desconto_02 = '0.00', desconto_03 = '0.00', desconto_04 = '0.00', desconto_05 = '0.00', id_arquiteto = ?, id_atendimento = ?, id_condominio = ?, id_usuario_2 = ?, nome_usuario_2 = ?, id_usuario_3 = ?, nome_usuario_3 = ?, id_captador = ?, nome_captador = ?, nome_condominio = ? where  id_orcamento = ?"
                Debug.Print(sql)
                ' valor_juros is the financed total minus the total, both read with CDbl under the
                ' current culture: '1100,00' and '1000,00' give 100, which is sent as '100'.
                Comando_Sql(sql, Format(dt_data_emissao.Value, "yyyy-MM-dd"), txt_cliente.Text, cmb_cliente.Text, txt_id_cp.Text, cmb_cp.Text, txt_quantidade_parcela.Text, txt_intervalo_cp.Text, Replace(txt_indice_financeiro.Text, ",", "."), txt_primeira_parcela.Text, txt_id_fp.Text, cmb_fp.Text, txt_endereco_entrega.Text, txt_usuario.Text, cmb_usuario.Text, Replace(txt_total.Text, ",", "."), txt_observacao.Text, Replace(txt_desconto.Text, ",", "."), Replace(txt_sub_total.Text, ",", "."), txt_ccusto.Text, cmb_ccusto.Text, Replace(vValor_Custo, ",", "."), Format(dt_entregar_em.Value, "yyyy-MM-dd"), Replace(txt_valor_parcela.Text, ",", "."), Replace(txt_valor_final_financiado.Text, ",", "."), Replace(CDbl(txt_valor_final_financiado.Text) - CDbl(txt_total.Text), ",", "."), Replace(txt_valor_entrada.Text, ",", "."), txt_id_arquiteto.Text, txt_atendimento.Text, txt_id_condominio.Text, txt_usuario_2.Text, cmb_usuario_2.Text, txt_usuario_3.Text, cmb_usuario_3.Text, txt_captador.Text, cmb_captador.Text, txt_nome_condominio.Text, txt_id_orcamento.Text).Execute()
                Carregar_Grid_Produtos()
            End If
            ' The sale and quote numbers are kept in shared variables before the three clearing
            ' routines below empty the form fields.
            vNumero_Contrato = txt_id_venda.Text
            vPesquisa0 = txt_id_orcamento.Text
            Limpar_Dados_Cliente()
            Limpar_Dados_Pedido()
            Limpar_Dados_Produto()
            ' The quote report form is chosen by vModelo_Venda; the three MPlanej models and
            ' Comercial share one form, and any other model value opens no report.
            If vModelo_Venda = "MPlanej" Or vModelo_Venda = "MPlanejLg" Or vModelo_Venda = "MPlanejRS" Then
                frm_rel_orcamento.Show()
            ElseIf vModelo_Venda = "Comercial" Then
                frm_rel_orcamento.Show()
            ElseIf vModelo_Venda = "GranMarm" Then
                frm_rel_orcamento_GranMarm.Show()
            End If
        ElseIf opt_venda.Checked = True Then
            ' pesquisar_fp runs before the checks. The checks then validate in a fixed order and
            ' stop on the first failure, so nothing below is written when any of them fails.
            pesquisar_fp()
            ' With primeira_parcela '1', an entry that is typed but zero is refused. AndAlso keeps
            ' CDbl from reading an empty entry, which the empty-field check below handles instead.
            If txt_primeira_parcela.Text = "1" And txt_valor_entrada.Text <> "" AndAlso CDbl(txt_valor_entrada.Text) = 0 Then
                MsgBox("Dados inválidos para faturamento. Parcelamento com entrada e valor da entrada não informado.", MsgBoxStyle.Information, "Informação.")
                txt_valor_entrada.Focus()
                Exit Sub
            End If
            ' For the condition 000001, the amount to finance and the installment value are reset
            ' to '0,00' and the payment day is cleared. Installment dates later therefore take the
            ' branches with no fixed day.
            If txt_id_cp.Text = "000001" Then
                txt_valor_financiar.Text = "0,00"
                txt_valor_parcela.Text = "0,00"
                txt_dia.Text = ""
            End If
            ' This empty check must come before the next test, whose CDbl cannot convert an empty
            ' string.
            If txt_valor_entrada.Text = "" Then
                MsgBox("Campo de entrada não pode ser vazio.", MsgBoxStyle.Information, "Informação")
                Exit Sub
            End If
            ' With primeira_parcela '0', a zero entry is refused.
            If txt_primeira_parcela.Text = "0" And CDbl(txt_valor_entrada.Text) = 0 Then
                MsgBox("Esta condição de pagamento exige que seja informada o valor de entrada.", MsgBoxStyle.Critical, "Falta de dados.")
                txt_valor_entrada.Focus()
                Exit Sub
            End If
            If txt_valor_parcela.Text = "" Then
                MsgBox("Campo valor da parcela não pode ser vazio.", MsgBoxStyle.Information, "Informação")
                Exit Sub
            End If
            ' The delivery-date check and the attendance-ID check below apply only when their
            ' configuration flag holds 'Sim'.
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
            ' Client data are checked field by field and only the first missing one is reported;
            ' grp_cliente is made visible so the focused field can be seen.
            If vObrigatorio_Dados_Cliente = "Sim" Then
                If txt_cliente.Text = "" Then
                    MsgBox("Obrigatório informar o cliente.", MsgBoxStyle.Information, "Falta de informação.")
                    cmb_cliente.Focus()
                    Exit Sub
                ElseIf txt_endereco_cliente.Text = "" Then
                    MsgBox("Obrigatório informar o endereço do cliente.", MsgBoxStyle.Information, "Falta de informação.")
                    grp_cliente.Visible = True
                    txt_endereco_cliente.Focus()
                    Exit Sub
                ElseIf txt_bairro_cliente.Text = "" Then
                    MsgBox("Obrigatório informar o bairro do cliente.", MsgBoxStyle.Information, "Falta de informação.")
                    grp_cliente.Visible = True
                    txt_bairro_cliente.Focus()
                    Exit Sub
                ElseIf txt_cidade_cliente.Text = "" Then
                    MsgBox("Obrigatório informar a cidade do cliente.", MsgBoxStyle.Information, "Falta de informação.")
                    grp_cliente.Visible = True
                    txt_cidade_cliente.Focus()
                    Exit Sub
                ElseIf txt_uf_cliente.Text = "" Then
                    MsgBox("Obrigatório informar a U.F. do cliente.", MsgBoxStyle.Information, "Falta de informação.")
                    grp_cliente.Visible = True
                    txt_uf_cliente.Focus()
                    Exit Sub
                ElseIf txt_telefone_cliente.Text = "" Then
                    MsgBox("Obrigatório informar o telefone do cliente.", MsgBoxStyle.Information, "Falta de informação.")
                    grp_cliente.Visible = True
                    txt_telefone_cliente.Focus()
                    Exit Sub
                ElseIf txt_cpf_cliente.Text = "" Then
                    MsgBox("Obrigatório informar o cpf do cliente.", MsgBoxStyle.Information, "Falta de informação.")
                    grp_cliente.Visible = True
                    txt_cpf_cliente.Focus()
                    Exit Sub
                ElseIf txt_rg_cliente.Text = "" Then
                    MsgBox("Obrigatório informar o R.G. do cliente.", MsgBoxStyle.Information, "Falta de informação.")
                    grp_cliente.Visible = True
                    txt_rg_cliente.Focus()
                    Exit Sub
                ElseIf txt_endereco_entrega.Text = "" Then
                    MsgBox("Obrigatório informar o endereço de entrega da venda.", MsgBoxStyle.Information, "Falta de informação.")
                    txt_endereco_entrega.Focus()
                    Exit Sub
                End If
            End If
            ' A sale number is taken only when the form has none yet, so saving again keeps the
            ' same number. prox_venda comes from the first empresa row and is padded to nine
            ' digits: '123' becomes '000000123'.
            If txt_id_venda.Text = "" Then
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    If TB.Fields("prox_venda").Value <> "" Then
                        txt_id_venda.Text = TB.Fields("prox_venda").Value
                        txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0"c)
                    Else
                        MsgBox("Verifique o cadastro de empresa. Falta o número da venda. Não será possível continuar como orçamento/venda.", MsgBoxStyle.Critical, "Erro.")
                        ' Without a next number the form is closed and the save is abandoned
                        ' before anything is written.
                        Me.Close()
                        TB.Close()
                        Exit Sub
                    End If
                    sql = "update empresa set prox_venda = ?"
                    ' Under late binding the padded text plus 1 is added as a number, so
                    ' '000000123' stores 124 as the next number.
                    Comando_Sql(sql, txt_id_venda.Text + 1).Execute()
                Else
                    MsgBox("Erro no cadastro da empresa. Falta registro.", MsgBoxStyle.Critical, "Erro.")
                    Me.Close()
                    TB.Close()
                    Exit Sub
                End If
                TB.Close()
            End If
            ' Errors are skipped only while the SMS is sent, so an SMS failure does not stop the
            ' save.
            On Error Resume Next
            ' Each non-empty destination gets one SMS with the sale number, the total and the
            ' store identification. Each send adds one to empresa.quantidade_sms, and the send
            ' result is left in vPesquisa0.
            If vUsar_SMS = "Sim" Then
                If vVenda_SMS = "Sim" Then
                    If vDestino_1_SMS <> "" Then
                        Dim Servico As ServicosPelvatec
                        Servico = New ServicosPelvatec()
                        vPesquisa0 = Servico.enviarSMS(vUsuarioSMS, vSenhaSMS, vDestino_1_SMS, "Venda de n. " & txt_id_venda.Text & " no valor de R$." & txt_total.Text & " feita na loja " & vIdentificacao_Origem_SMS)
                        sql = "update empresa set quantidade_sms = quantidade_sms + 1"
                        Conexao.Execute(sql)
                    End If
                    If vDestino_2_SMS <> "" Then
                        Dim Servico As ServicosPelvatec
                        Servico = New ServicosPelvatec()
                        vPesquisa0 = Servico.enviarSMS(vUsuarioSMS, vSenhaSMS, vDestino_2_SMS, "Venda de n. " & txt_id_venda.Text & " no valor de R$." & txt_total.Text & " feita na loja " & vIdentificacao_Origem_SMS)
                        sql = "update empresa set quantidade_sms = quantidade_sms + 1"
                        Conexao.Execute(sql)
                    End If
                End If
            End If
            ' Normal error handling resumes here, so database errors in the rest of the save are
            ' raised again.
            On Error GoTo 0
            ' The attendance tracking row is linked to the sale number only when an attendance ID
            ' was entered.
            If txt_atendimento.Text <> "" Then
                sql = "update rastreio_atendimento set id_venda = ? where id_atendimento = ?"
                Comando_Sql(sql, txt_id_venda.Text, txt_atendimento.Text).Execute()
            End If
            Zerando_Dados_Acompanhamento()
            ' Follow-up targets are cumulative: each stage adds its own day count to the sum of
            ' the earlier ones. With 5 days for the measurement check and 2 for financial release,
            ' the check falls 5 days from now and the release 7.
            vConferencia_Medida_str = DateAndTime.Now.AddDays(vConferencia_Medida_Prev)
            vLiberacao_Financeira_str = DateAndTime.Now.AddDays(vConferencia_Medida_Prev + vLiberacao_Financeira_Prev)
            vRevisao_Projeto_str = DateAndTime.Now.AddDays(vConferencia_Medida_Prev + vLiberacao_Financeira_Prev + vRevisao_Projeto_Prev)
            vImplantacao_Pedido_str = DateAndTime.Now.AddDays(vConferencia_Medida_Prev + vLiberacao_Financeira_Prev + vRevisao_Projeto_Prev + vImplantacao_Pedido_Prev)
            vChegada_Mercadoria_str = DateAndTime.Now.AddDays(vConferencia_Medida_Prev + vLiberacao_Financeira_Prev + vRevisao_Projeto_Prev + vImplantacao_Pedido_Prev + vChegada_Mercadoria_Prev)
            vProgramacao_Entrega_str = DateAndTime.Now.AddDays(vConferencia_Medida_Prev + vLiberacao_Financeira_Prev + vRevisao_Projeto_Prev + vImplantacao_Pedido_Prev + vChegada_Mercadoria_Prev + vProgramacao_Entrega_Prev)
            vProgramacao_Montagem_str = DateAndTime.Now.AddDays(vConferencia_Medida_Prev + vLiberacao_Financeira_Prev + vRevisao_Projeto_Prev + vImplantacao_Pedido_Prev + vChegada_Mercadoria_Prev + vProgramacao_Entrega_Prev + vProgramacao_Montagem_Prev)
            ' A follow-up row is inserted on every sale save, with id_venda_b and observacao left
            ' empty.
            sql = "insert into acompanhamento(id_venda,data_lancamento,id_cliente,nome_cliente,entrega_inicial_prev,conferencia_medida_prev,liberacao_financeira_prev,revisao_projeto_prev,implantacao_pedido_prev,chegada_mercadoria_prev,programacao_entrega_prev, programacao_montagem_prev,id_venda_b,observacao) values (?, ?,?, ?,?, ?,?,?,?, ?,?,?,'','')"
            Comando_Sql(sql, txt_id_venda.Text, Format(dt_data_emissao.Value, "yyyy-MM-dd"), txt_cliente.Text, cmb_cliente.Text, Format(dt_entregar_em.Value, "yyyy-MM-dd"), Format(CDate(vConferencia_Medida_str), "yyyy-MM-dd"), Format(CDate(vLiberacao_Financeira_str), "yyyy-MM-dd"), Format(CDate(vRevisao_Projeto_str), "yyyy-MM-dd"), Format(CDate(vImplantacao_Pedido_str), "yyyy-MM-dd"), Format(CDate(vChegada_Mercadoria_str), "yyyy-MM-dd"), Format(CDate(vProgramacao_Entrega_str), "yyyy-MM-dd"), Format(CDate(vProgramacao_Montagem_str), "yyyy-MM-dd")).Execute()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The quote's venda_a row is read again to choose between insert and update for the
            ' sale.
            TB.Open(Comando_Sql("Select * from venda_a where id_orcamento = ?", txt_id_orcamento.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' A sale saved before (orc_val 'ven') has already taken its stock and its client's open
            ' balance, so saving it again moves neither.
            Dim vVenda_Nova As Boolean = TB.RecordCount = 0 OrElse TB.Fields("orc_val").Value <> "ven"
            If TB.RecordCount = 0 Then
                TB.Close()
                ' A quote saved directly as a sale with no earlier row is created as 'ven' with
                ' the sale number and with the accounting fields from the shared v* variables. Its
                ' dados_financeiros comes from vDados_Parcelamento and is rewritten once the
                ' installments are built.
                sql = "insert into venda_a(id_orcamento,data_venda,id_cliente,razao_social,id_cp,descricao_cp,quantidade_parcela_cp,acrescimo_cp,intervalo_cp,coeficiente_cp, primeira_parcela_cp,id_fp,descricao_fp,endereco_entrega,id_usuario,nome_usuario,autenticado,numero_nf,total_geral, observacao,desconto_geral,subtotal,orc_val,id_venda,id_ccusto,descricao_ccusto,valor_custo,data_entrega,valor_recebido,valor_troco,corrigir_valor,corrigir_data, novo_valor,valor_juros,valor_entrada,dados_financeiros,valor_frete,cheque_pre_recebido,rel_cheque_recebido,servico_terminado,pos_venda, id_atendimento,impresso_anexo_um,desconto_01,desconto_02,desconto_03,desconto_04,mercadoria_entregue,id_arquiteto,id_condominio,nome_condominio,id_historico_conta,descricao_historico, d_c,id_conta_contabil,descricao_conta_contabil,lancar_balancete,id_usuario_2,nome_usuario_2,id_usuario_3,nome_usuario_3,id_captador,nome_captador,tipo_despesa) values (?,?,?,?,?, ?,?,'0.00',?,?,?,?,?,?,?, ?,'Nao','00000NFNE',?,?,?,?,'ven',?,?,?,?,?, '0.00','0.00',?,'00',?,?,?, ?,'0.00','Nao','Nao','Nao','Nao',?,'Nao','0.00','0.00','0.00','0.00','Nao',?,?,?, ?,?,?,?,?,?,?,?,?,?,?,?,?)"
                Debug.Print(sql)
                ' The installment count and the interval go through CInt here, so both fields must
                ' hold whole numbers.
                Comando_Sql(sql, txt_id_orcamento.Text, Format(dt_data_emissao.Value, "yyyy-MM-dd"), txt_cliente.Text, cmb_cliente.Text, txt_id_cp.Text, cmb_cp.Text, CInt(txt_quantidade_parcela.Text), CInt(txt_intervalo_cp.Text), Replace(txt_indice_financeiro.Text, ",", "."), Replace(txt_primeira_parcela.Text, ",", "."), txt_id_fp.Text, cmb_fp.Text, txt_endereco_entrega.Text, txt_usuario.Text, cmb_usuario.Text, Replace(txt_total.Text, ",", "."), txt_observacao.Text, Replace(txt_desconto.Text, ",", "."), Replace(txt_sub_total.Text, ",", "."), txt_id_venda.Text, txt_ccusto.Text, cmb_ccusto.Text, Replace(vValor_Custo, ",", "."), Format(dt_entregar_em.Value, "yyyy-MM-dd"), Replace(txt_valor_parcela.Text, ",", "."), Replace(txt_valor_final_financiado.Text, ",", "."), Replace(CDbl(txt_valor_final_financiado.Text) - CDbl(txt_total.Text), ",", "."), Replace(txt_valor_entrada.Text, ",", "."), vDados_Parcelamento, txt_atendimento.Text, txt_id_arquiteto.Text, txt_id_condominio.Text, txt_nome_condominio.Text, vId_Historico_Conta, vDescricao_Historico, vD_C, vId_Conta_Contabil, vDescricao_Conta_Contabil, vLancar_Balancete, txt_usuario_2.Text, cmb_usuario_2.Text, txt_usuario_3.Text, cmb_usuario_3.Text, txt_captador.Text, cmb_captador.Text, vTipo_Despesa).Execute()
                Carregar_Grid_Produtos()
            Else
                TB.Close()
                ' An existing row is turned into a sale: orc_val becomes 'ven', id_venda is set,
                ' and the cheque, service, delivery and attachment flags are reset to 'Nao'.
                sql = "update venda_a set data_venda = ?, id_cliente = ?, razao_social = ?, id_cp = ?, descricao_cp = ?, quantidade_parcela_cp = ?, acrescimo_cp = '0.00', intervalo_cp = ?, coeficiente_cp = ?, primeira_parcela_cp = ?, id_fp = ?, id_historico_conta = ?, descricao_historico = ?, d_c = ?, id_conta_contabil = ?, descricao_conta_contabil = ?, lancar_balancete = ?, descricao_fp = ?, endereco_entrega = ?, id_usuario = ?, nome_usuario = ?, autenticado = 'Nao', numero_nf = '00000NFNE', total_geral = ?,  observacao = ?, desconto_geral = ?, subtotal = ?, orc_val = 'ven', id_venda = ?, id_ccusto = ?, descricao_ccusto = ?, valor_custo = ?, data_entrega = ?, valor_recebido = '0.00', valor_troco = '0.00', corrigir_valor = ?, corrigir_data = '00', novo_valor = ?, valor_juros = ?, valor_entrada = ?, dados_financeiros = ?, valor_frete = '0.00', cheque_pre_recebido = 'Nao', rel_cheque_recebido = 'Nao', servico_terminado = 'Nao', pos_venda = 'Nao', impresso_anexo_um = 'Nao', id_atendimento = ?, mercadoria_entregue = 'Nao', id_arquiteto = ?, id_venda = ?, id_condominio = ?, id_usuario_2 = ?, nome_usuario_2 = ?, id_usuario_3 = ?, nome_usuario_3 = ?, id_captador = ?, nome_captador = ?, nome_condominio = ? where id_orcamento = ?"
                Debug.Print(sql)
                Comando_Sql(sql, Format(dt_data_emissao.Value, "yyyy-MM-dd"), txt_cliente.Text, cmb_cliente.Text, txt_id_cp.Text, cmb_cp.Text, txt_quantidade_parcela.Text, txt_intervalo_cp.Text, Replace(txt_indice_financeiro.Text, ",", "."), txt_primeira_parcela.Text, txt_id_fp.Text, vId_Historico_Conta, vDescricao_Historico, vD_C, vId_Conta_Contabil, vDescricao_Conta_Contabil, vLancar_Balancete, cmb_fp.Text, txt_endereco_entrega.Text, txt_usuario.Text, cmb_usuario.Text, Replace(txt_total.Text, ",", "."), txt_observacao.Text, Replace(txt_desconto.Text, ",", "."), Replace(txt_sub_total.Text, ",", "."), txt_id_venda.Text, txt_ccusto.Text, cmb_ccusto.Text, Replace(vValor_Custo, ",", "."), Format(dt_entregar_em.Value, "yyyy-MM-dd"), Replace(txt_valor_parcela.Text, ",", "."), Replace(txt_valor_final_financiado.Text, ",", "."), Replace(CDbl(txt_valor_final_financiado.Text) - CDbl(txt_total.Text), ",", "."), Replace(txt_valor_entrada.Text, ",", "."), vDados_Parcelamento, txt_atendimento.Text, txt_id_arquiteto.Text, txt_id_venda.Text, txt_id_condominio.Text, txt_usuario_2.Text, cmb_usuario_2.Text, txt_usuario_3.Text, cmb_usuario_3.Text, txt_captador.Text, cmb_captador.Text, txt_nome_condominio.Text, txt_id_orcamento.Text).Execute()
            End If
            enviando_sms()
            vNumero_Contrato = txt_id_venda.Text
            ' Marks every item of the quote as sold and stamps it with the sale number. The next
            ' query needs this because it selects items by id_venda, not by quote.
            sql = "update venda_b set orc_val = 'ven', id_venda = ? where id_orcamento = ?"
            Comando_Sql(sql, txt_id_venda.Text, txt_id_orcamento.Text).Execute()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando_Sql("Select * from venda_b where id_venda = ?", txt_id_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Stock moves only when the sale is new under the vVenda_Nova rule and items exist.
            If TB.RecordCount > 0 AndAlso vVenda_Nova Then
                TB.MoveFirst()
                Do While TB.EOF = False
                    TBPesq = New ADODB.Recordset
                    TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    ' The product row supplies the current stock for the kardex record.
                    TBPesq.Open(Comando_Sql("select * from produto where id_produto = ?", TB.Fields("codigo_produto").Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBPesq.RecordCount > 0 Then
                        ' A failing kardex insert is skipped so the stock decrease below still
                        ' runs. The previous stock is estoque_a plus estoque_b, and the new one
                        ' subtracts the sold quantity: with 10 and 5 in stock and 3 sold, 15 and
                        ' 12 are recorded.
                        On Error Resume Next
                        sql = "insert into kardex (id_produto,descricao,unidade_medida,quantidade,estoque_anterior,estoque_atual,data_movimento,id_documento,tipo_movimento, descricao_movimento,valor) values (?,?,?,?, ?,?, ?,?,'VENDA','Venda normal do produto. Valor final de venda.',?)"
                        Comando_Sql(sql, TB.Fields("codigo_produto").Value, TB.Fields("descricao_produto").Value, TB.Fields("codigo_um").Value, Replace(TB.Fields("quantidade").Value, ",", "."), Replace(TBPesq.Fields("estoque_a").Value + TBPesq.Fields("estoque_b").Value, ",", "."), Replace(TBPesq.Fields("estoque_a").Value + TBPesq.Fields("estoque_b").Value - TB.Fields("quantidade").Value, ",", "."), Format(Now, "yyyy/MM/dd"), txt_id_venda.Text, Replace(TB.Fields("valor_final").Value, ",", ".")).Execute()
                        On Error GoTo 0
                    End If
                    TBPesq.Close()
                    ' Only estoque_b is lowered, so in that example it goes from 5 to 2. The
                    ' update runs even when the product lookup found nothing, and then it matches
                    ' no row.
                    sql = "update produto set estoque_b = estoque_b - ? where id_produto = ?"
                    Debug.Print(sql)
                    Comando_Sql(sql, Replace(CDbl(TB.Fields("quantidade").Value), ",", "."), TB.Fields("codigo_produto").Value).Execute()
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
            ' For a new sale, the total is added to the client's open balance unless the client
            ' code or the payment condition code is 000000.
            If txt_cliente.Text <> "000000" Then
                If txt_id_cp.Text <> "000000" AndAlso vVenda_Nova Then
                    sql = "update cliente set valor_aberto = valor_aberto + ? where id_cliente = ?"
                    Debug.Print(sql)
                    Comando_Sql(sql, Replace(CDbl(txt_total.Text), ",", "."), txt_cliente.Text).Execute()
                End If
            End If
            ' The limit check runs after the balance update and only warns; the sale stays saved.
            If vMensagem_Limite_Cliente = "Sim" Then
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open(Comando_Sql("Select * from  cliente where id_cliente = ?", txt_cliente.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    If TB.Fields("valor_aberto").Value > TB.Fields("limite_cobranca").Value Then
                        MsgBox("Limite de compra do cliente ultrapassado. VERIFIQUE.", MsgBoxStyle.Critical, "Limite.")
                    End If
                End If
                TB.Close()
            End If
            ' The attendance is closed and stamped with the sale total and the issue date.
            sql = "update atendimento set status = 'Fechado', valor_comercializado = ?, data_venda =  ? where id_atendimento = ?"
            Comando_Sql(sql, Replace(txt_total.Text, ",", "."), Format(dt_data_emissao.Value, "yyyy-MM-dd"), txt_atendimento.Text).Execute()
            ' Installments are rebuilt only when a sale number exists.
            If txt_id_venda.Text <> "" Then
                ' A day of '0' or '00' counts as no fixed payment day.
                If txt_dia.Text = "0" Or txt_dia.Text = "00" Then
                    txt_dia.Text = ""
                End If
                vDados_Parcelamento = ""
                ' The save has already stopped before writing anything when this holds.
                If txt_primeira_parcela.Text = "0" And CDbl(txt_valor_entrada.Text) = 0 Then
                    MsgBox("Esta condição de pagamento exige que seja informada o valor de entrada.", MsgBoxStyle.Critical, "Falta de dados.")
                    txt_valor_entrada.Focus()
                Else
                    Dim vComando As ADODB.Command
                    ' Existing receivables for this sale number are deleted first, so saving again
                    ' replaces the installments instead of adding to them.
                    sql = "delete from ct_rec where id_titulo = ?"
                    Debug.Print(sql)
                    vComando = Comando_Sql(sql, txt_id_venda.Text)
                    vComando.Execute()
                    vContador = 1
                    ' Due dates start from dt_data_dia and carry forward from one installment to
                    ' the next.
                    vData_Vencimento = Format(dt_data_dia.Value, "dd/MM/yyyy")
                    Do While vContador <= CInt(txt_quantidade_parcela.Text)
                        ' The first installment uses the entry when it is above zero and otherwise
                        ' the regular installment value. Its date follows one of four cases built
                        ' from primeira_parcela (days to add) and txt_dia (fixed day of the
                        ' month).
                        If vContador = 1 Then
                            If CDbl(txt_valor_entrada.Text) > 0 Then
                                vValor_Parcelas = CDbl(txt_valor_entrada.Text)
                            Else
                                vValor_Parcelas = CDbl(txt_valor_parcela.Text)
                            End If
                            ' Days given and no fixed day: the due date is the start date plus
                            ' those days.
                            If CInt(txt_primeira_parcela.Text) > 0 And txt_dia.Text = "" Then
                                vData_Vencimento = vData_Vencimento.AddDays(CInt(txt_primeira_parcela.Text))
                            ElseIf CInt(txt_primeira_parcela.Text) = 0 And txt_dia.Text <> "" Then
                                vData_Vencimento = Format(Now, "dd/MM/yyyy")
                                If CInt(txt_dia.Text) > 28 Then
                                    Select Case CStr(Month(vData_Vencimento))
                                        Case "2"
                                            vData_Vencimento = "28" & "/" & Format(vData_Vencimento, "MM-yyyy")
                                        Case "4", "6", "9", "11"
                                            vData_Vencimento = "30" & "/" & Format(vData_Vencimento, "MM-yyyy")
                                        Case Else
                                            vData_Vencimento = txt_dia.Text & "/" & Format(vData_Vencimento, "MM-yyyy")
                                    End Select
                                Else
                                    vData_Vencimento = txt_dia.Text & "/" & Format(vData_Vencimento, "MM-yyyy")
                                End If
                            ElseIf CInt(txt_primeira_parcela.Text) = 0 And txt_dia.Text = "" Then
                                vData_Vencimento = Format(Now, "dd/MM/yyyy")
                            ElseIf CInt(txt_primeira_parcela.Text) > 0 And txt_dia.Text <> "" Then
                                vData_Vencimento = vData_Vencimento.AddDays(CInt(txt_primeira_parcela.Text))
                                If CInt(txt_dia.Text) > 28 Then
                                    Select Case CStr(Month(vData_Vencimento))
                                        Case "2"
                                            vData_Vencimento = "28" & "/" & Format(vData_Vencimento, "MM-yyyy")
                                        Case "4", "6", "9", "11"
                                            vData_Vencimento = "30" & "/" & Format(vData_Vencimento, "MM-yyyy")
                                        Case Else
                                            vData_Vencimento = txt_dia.Text & "/" & Format(vData_Vencimento, "MM-yyyy")
                                    End Select
                                Else
                                    vData_Vencimento = txt_dia.Text & "/" & Format(vData_Vencimento, "MM-yyyy")
                                End If
                            End If
                        Else
                            ' Later installments use the regular value. Without a fixed day the
                            ' interval in days is added; with one, the date moves one month and
                            ' the fixed day is applied again, so day 31 after February 28 gives
                            ' March 28 and then March 31.
                            vValor_Parcelas = CDbl(txt_valor_parcela.Text)
                            If txt_dia.Text = "" Then
                                vData_Vencimento = vData_Vencimento.AddDays(CInt(txt_intervalo_cp.Text))
                            Else
                                vData_Vencimento = vData_Vencimento.AddMonths(1)
                                If CInt(txt_dia.Text) > 28 Then
                                    Select Case CStr(Month(vData_Vencimento))
                                        Case "2"
                                            vData_Vencimento = "28" & "/" & Format(vData_Vencimento, "MM-yyyy")
                                        Case "4", "6", "9", "11"
                                            vData_Vencimento = "30" & "/" & Format(vData_Vencimento, "MM-yyyy")
                                        Case Else
                                            vData_Vencimento = txt_dia.Text & "/" & Format(vData_Vencimento, "MM-yyyy")
                                    End Select
                                Else
                                    vData_Vencimento = txt_dia.Text & "/" & Format(vData_Vencimento, "MM/yyyy")
                                End If
                            End If
                        End If
                        ' Receivable rows are inserted only when lbl_lancar_financeiro shows
                        ' 'Sim'. The parcel number is padded to three digits (1 becomes '001'),
                        ' principal and total both carry the installment value, and interest, fine
                        ' and discount are zero.
                        If lbl_lancar_financeiro.Text = "Sim" Then
                            sql = "insert into ct_rec(id_titulo,id_parcela,id_cliente,razao_social,valor_principal,valor_juros,valor_multa, valor_desconto,valor_total,data_vencimento,id_fp,data_lancamento,boleto_emitido,duplicata_emitida, status,id_ccusto,id_historico_conta,descricao_historico,d_c,id_conta_contabil,descricao_conta_contabil,lancar_balancete,tipo_despesa) values(?, ?, ?,?, ?,'0.00', '0.00','0.00',?,?, ?, ?,'Nao','Nao','Aberto',?, ?, ?,?,?,?,?,?)"
                            vComando = Comando_Sql(sql, txt_id_venda.Text, vContador.ToString().PadLeft(3, "0"c), txt_cliente.Text, cmb_cliente.Text, Replace(vValor_Parcelas, ",", "."), Replace(vValor_Parcelas, ",", "."), Format(vData_Vencimento, "yyyy-MM-dd"), txt_id_fp.Text, Format(dt_data_emissao.Value, "yyyy-MM-dd"), txt_ccusto.Text, vId_Historico_Conta, vDescricao_Historico, vD_C, vId_Conta_Contabil, vDescricao_Conta_Contabil, vLancar_Balancete, vTipo_Despesa)
                        End If
                        Debug.Print(sql)
                        vComando.Execute()
                        vContador += 1
                        ' Each installment appends its due date and its value, formatted ####0.00,
                        ' to a text summary whose entries are separated by '|'.
                        vDados_Parcelamento = vDados_Parcelamento & " Dt.Vcto. " & vData_Vencimento & " Vlr. R$. " & Format(vValor_Parcelas, "####0.00") & "   |   "
                    Loop
                    ' The summary replaces dados_financeiros on the sale row.
                    sql = "update venda_a set dados_financeiros = ? where id_venda = ?"
                    Comando_Sql(sql, vDados_Parcelamento, txt_id_venda.Text).Execute()
                    '////////////MONTAGEM DO RELATORIO DOS ULTIMOS DADOS DO PEDIDO////////////
                    dbg_produto.Rows.Clear()
                    ' The sale number and the paths to pedido_venda.pdf and contrato_venda.pdf in
                    ' the attendance's client folder are left in shared variables. A localhost
                    ' server uses the path on drive c:, and any other server uses its UNC share.
                    vPesquisa0 = txt_id_venda.Text
                    vPesquisa1 = txt_atendimento.Text
                    vPesquisa2 = txt_atendimento.Text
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
                    ' The sale report form is chosen by vModelo_Venda. Unlike the quote case,
                    ' MPlanejLg has its own form here, and an unknown model opens no report.
                    If vModelo_Venda = "MPlanej" Or vModelo_Venda = "MPlanejRS" Then
                        frm_rel_cad_venda.Show()
                    ElseIf vModelo_Venda = "MPlanejLg" Then
                        frm_rel_cad_venda_logo.Show()
                    ElseIf vModelo_Venda = "Comercial" Then
                        frm_rel_cad_venda_comercial.Show()
                    ElseIf vModelo_Venda = "GranMarm" Then
                        frm_rel_cad_vendas_GranMarm.Show()
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds an ADO text command on Conexao whose ? placeholders are bound strictly by position
    ''' from valores. Each value is sent as Unicode text: Nothing and DBNull become an empty string,
    ''' and numbers and dates go through CStr under the current culture, which is why callers
    ''' replace decimal commas themselves. The parameter size is the text length, never below 1. The
    ''' command is returned unexecuted, so callers either Execute it or open a recordset on it.
    ''' </summary>
    Private Function Comando_Sql(ByVal texto As String, ByVal ParamArray valores() As Object) As ADODB.Command
        Dim comando As New ADODB.Command
        comando.ActiveConnection = Conexao
        comando.CommandType = ADODB.CommandTypeEnum.adCmdText
        comando.CommandText = texto
        For Each valor As Object In valores
            Dim texto_valor As String = If(valor Is Nothing OrElse IsDBNull(valor), "", CStr(valor))
            comando.Parameters.Append(comando.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, texto_valor.Length), texto_valor))
        Next
        Return comando
    End Function


End Class
