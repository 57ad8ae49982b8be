' Partial form class that saves and edits attendance records and loads an existing sale into the
' same screen, using the connection Conexao and the recordsets TB and TBPesq, none of which are
' declared here. Rotina_Gravar_Atendimento inserts a new attendance and then its first history
' row. Rotina_Alterar_Atendimento rewrites that row by id. Leaving the attendance id field reloads
' a stored attendance, but only while no sale id is on screen. Atualizar_Form_Venda copies a sale
' already positioned in TBPesq into the controls and then rebuilds the product grid and
' installments. Other handlers clear the screen, open checklist forms, check the marketing-source
' choice and start an external executable.
Partial Public Class frm_cad_vender
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes a value fit inside a single-quoted SQL literal by doubling each backslash and each
    ''' single quote. For example, O'Neil\A becomes O''Neil\\A. Every text value in the statements
    ''' below goes through this function. Dates from the pickers and constant strings do not.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function
    ''' <summary>
    ''' Builds one INSERT from almost every attendance control and runs it on Conexao through the
    ''' shared sql variable. Status is always stored as 'Aberto'. Dates are written as yyyy/MM/dd
    ''' and the emission hour as HH:mm. The company name and id come from frm_menu rather than from
    ''' this form.
    ''' </summary>
    Private Sub Rotina_Gravar_Atendimento() '

        ' Some columns are filled from controls whose names differ from the column: descricao from
        ' TXT_AMBIENTES, cpf_cliente from TXT_REFERENCIA, tipo_contato from CMB_STATUS and
        ' motivo_fechamento from TXT_PERDIDO. The 57 columns and 57 values must stay in the same
        ' order when either list changes.
        sql = "insert into atendimento(id_atendimento,data_emissao,id_usuario," & _
        "id_cliente,nome_cliente,endereco,telefone_01,telefone_02,descricao" & _
        ",data_medicao,e_mail,data_apresentacao, id_arquiteto,nome_arquiteto,como_conheceu" & _
        ",perfil_cliente,motivacao_cliente,perspectiva_investimento,concorrentes,motivo_fechamento" & _
        ",status,celular_01,operadora_01,celular_02,operadora_02,ind_codigo,nome_condominio,data_previsao_fechamento," & _
        "ponto_referencia,bairro,contato,fone_contato,tipo_projeto,numero_cliente,complemento_cliente,cidade_cliente," & _
        " cpf_cliente,digitou,hora,razao_social_empresa,id_empresa,nome_vendedor,cep_rua,cmb_perdido,id_captador," & _
        "captador,uf,valor_orcamento,hora_medicao,hora_apresentacao, concorrente_1,concorrente_2,concorrente_3,tipo_contato,idvenda_indicador,idcod_indicador,nome_indicador" & _
        ") values ('" & Texto_Sql(TXT_ID_ATENDIMENTO.Text) & "','" & Format(DT_DATA_EMISSAO.Value, "yyyy/MM/dd") & "', '" & Texto_Sql(TXT_ID_VENDEDOR.Text) & "'," & _
        " '" & Texto_Sql(TXT_ID_CLIENTE.Text) & "', '" & Texto_Sql(CMB_NOME_CLIENTE.Text) & "','" & Texto_Sql(TXT_ENDERECO.Text) & "','" & Texto_Sql(TXT_TELEFONE_01.Text) & "', '" & Texto_Sql(TXT_TELEFONE_02.Text) & "','" & Texto_Sql(TXT_AMBIENTES.Text) & "'," & _
        " '" & Format(DT_DATA_MEDICAO.Value, "yyyy/MM/dd") & "', '" & Texto_Sql(TXT_EMAIL.Text) & "','" & Format(DT_DATA_APRESENTACAO.Value, "yyyy/MM/dd") & "','" & Texto_Sql(TXT_ID_ARQUITETO.Text) & "'" & _
        ",'" & Texto_Sql(CMB_NOME_ARQUITETO.Text) & "','" & Texto_Sql(CMB_MARKETING.Text) & "', '" & Texto_Sql(CMB_PERFIL_CLIENTE.Text) & "','" & Texto_Sql(CMB_MOTIVACAO_CLIENTE.Text) & "'" & _
        ",'" & Texto_Sql(Replace(TXT_PERSPECTIVA_VENDA.Text, ",", ".")) & "','" & Texto_Sql(TXT_CONCORRENTES.Text) & "','" & Texto_Sql(TXT_PERDIDO.Text) & "', 'Aberto','" & Texto_Sql(TXT_CELULAR_01.Text) & "'," & _
        "'" & Texto_Sql(CMB_OPERADORA_01.Text) & "','" & Texto_Sql(TXT_CELULAR_02.Text) & "','" & Texto_Sql(CMB_OPERADORA_02.Text) & "','" & Texto_Sql(TXT_ID_CONDOMINIO.Text) & "', '" & Texto_Sql(CMB_NOME_CONDOMINIO.Text) & "', '" & Format(DT_DATA_FECHAMENTO.Value, "yyyy/MM/dd") & "', '" & Texto_Sql(TXT_PONTO_REFERENCIA.Text) & "'," & _
        "'" & Texto_Sql(TXT_BAIRRO.Text) & "','" & Texto_Sql(TXT_CONTATO.Text) & "','" & Texto_Sql(TXT_TELEFONE_CONTATO.Text) & "', '" & Texto_Sql(CMB_TIPO_PROJETO.Text) & "', '" & Texto_Sql(TXT_NUMERO_ENDERECO.Text) & "','" & Texto_Sql(TXT_COMPLEMENTO.Text) & "','" & Texto_Sql(CMB_CIDADE.Text) & "'," & _
        "'" & Texto_Sql(TXT_REFERENCIA.Text) & "','" & Texto_Sql(TXT_DIGITADO_POR.Text) & "','" & Format(DT_HORA_EMISSAO.Value, "HH:mm") & "','" & Texto_Sql(frm_menu.CMB_RAZAO_EMPRESA.Text) & "','" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "','" & Texto_Sql(CMB_NOME_VENDEDOR.Text) & "','" & Texto_Sql(txt_cep_rua.Text) & "','" & Texto_Sql(cmb_perdido.Text) & "','" & Texto_Sql(txt_id_captador.Text) & "'," & _
        "'" & Texto_Sql(cmb_captador.Text) & "','" & Texto_Sql(CMB_UF.Text) & "','" & Texto_Sql(Replace(txt_valor_orcamento.Text, ",", ".")) & "','" & Texto_Sql(txt_hora_medicao.Text) & "', '" & Texto_Sql(txt_hora_apresentacao.Text) & "','" & Texto_Sql(cmb_concorrente_1.Text) & "','" & Texto_Sql(cmb_concorrente_2.Text) & "','" & Texto_Sql(cmb_concorrente_3.Text) & "','" & Texto_Sql(CMB_STATUS.Text) & "', '" & Texto_Sql(txt_idvenda_indicador.Text) & "', '" & Texto_Sql(txt_idcod_indicador.Text) & "','" & Texto_Sql(cmb_nome_indicador.Text) & "')"
        ' The history insert below runs only if this statement does not throw, because neither is
        ' wrapped in error handling.
        Conexao.Execute(sql)

        ' grava o histórico do atendimento / orçamento

        sql = "insert into historico_atendimento(id_atendimento,data_lancamento,comentario" &
        ") values ('" & Texto_Sql(TXT_ID_ATENDIMENTO.Text) & "','" & Format(DT_DATA_EMISSAO.Value, "yyyy/MM/dd") & "','Início de atendimento.')"

        ' Writes the history row with the same id and emission date as the attendance and a fixed
        ' opening comment. Both statements run as separate executes on Conexao.
        Conexao.Execute(sql)

    End Sub
    ''' <summary>
    ''' Rewrites the attendance row whose id_atendimento matches the id field, using the same
    ''' control-to-column mapping as the insert. It leaves status unchanged and adds no history row.
    ''' Dates are formatted with dashes here (yyyy-MM-dd), while the insert uses slashes.
    ''' </summary>
    Private Sub Rotina_Alterar_Atendimento() '

        ' Mid keeps the client name to its first 50 characters, so a 60-character name is saved as
        ' characters 1 to 50. The insert does not cut it. Decimal commas become dots: a
        ' perspective of 1500,50 is stored as '1500.50'.
        sql = "update atendimento set data_emissao = '" & Format(DT_DATA_EMISSAO.Value, "yyyy-MM-dd") & "', " &
            "id_usuario = '" & Texto_Sql(TXT_ID_VENDEDOR.Text) & "', " &
            "nome_vendedor = '" & Texto_Sql(CMB_NOME_VENDEDOR.Text) & "', " &
            "id_cliente = '" & Texto_Sql(TXT_ID_CLIENTE.Text) & "', " &
            "nome_cliente = '" & Texto_Sql(Mid(CMB_NOME_CLIENTE.Text, 1, 50)) & "', " &
            "endereco = '" & Texto_Sql(TXT_ENDERECO.Text) & "' , " &
            "telefone_01 = '" & Texto_Sql(TXT_TELEFONE_01.Text) & "'," &
            "telefone_02 = '" & Texto_Sql(TXT_TELEFONE_02.Text) & "', " &
            "e_mail = '" & Texto_Sql(TXT_EMAIL.Text) & "', " &
            "id_arquiteto = '" & Texto_Sql(TXT_ID_ARQUITETO.Text) & "', " &
            "nome_arquiteto = '" & Texto_Sql(CMB_NOME_ARQUITETO.Text) & "'," &
            "como_conheceu = '" & Texto_Sql(CMB_MARKETING.Text) & "', " &
            "descricao = '" & Texto_Sql(TXT_AMBIENTES.Text) & "', " &
            "uf = '" & Texto_Sql(CMB_UF.Text) & "', " &
            "data_medicao = '" & Format(DT_DATA_MEDICAO.Value, "yyyy-MM-dd") & "', " &
            "data_apresentacao = '" & Format(DT_DATA_APRESENTACAO.Value, "yyyy-MM-dd") & "', " &
            "perfil_cliente = '" & Texto_Sql(CMB_PERFIL_CLIENTE.Text) & "', " &
            "motivacao_cliente = '" & Texto_Sql(CMB_MOTIVACAO_CLIENTE.Text) & "', " &
            "perspectiva_investimento = '" & Texto_Sql(Replace(TXT_PERSPECTIVA_VENDA.Text, ",", ".")) & "', " &
            "concorrentes = '" & Texto_Sql(TXT_CONCORRENTES.Text) & "', " &
            "celular_01 = '" & Texto_Sql(TXT_CELULAR_01.Text) & "', " &
            "operadora_01 = '" & Texto_Sql(CMB_OPERADORA_01.Text) & "', " &
            "celular_02 = '" & Texto_Sql(TXT_CELULAR_02.Text) & "', " &
            "operadora_02 = '" & Texto_Sql(CMB_OPERADORA_02.Text) & "', " &
            "motivo_fechamento = '" & Texto_Sql(TXT_PERDIDO.Text) & "'," &
            "ind_codigo = '" & Texto_Sql(TXT_ID_CONDOMINIO.Text) & "'," &
            "nome_condominio = '" & Texto_Sql(CMB_NOME_CONDOMINIO.Text) & "', " &
            "data_previsao_fechamento = '" & Format(DT_DATA_FECHAMENTO.Value, "yyyy-MM-dd") & "', " &
            "ponto_referencia = '" & Texto_Sql(TXT_PONTO_REFERENCIA.Text) & "', " &
            "bairro = '" & Texto_Sql(TXT_BAIRRO.Text) & "', " &
            "contato = '" & Texto_Sql(TXT_CONTATO.Text) & "', " &
            "tipo_projeto = '" & Texto_Sql(CMB_TIPO_PROJETO.Text) & "', " &
            "numero_cliente = '" & Texto_Sql(TXT_NUMERO_ENDERECO.Text) & "', " &
            "complemento_cliente = '" & Texto_Sql(TXT_COMPLEMENTO.Text) & "', " &
            "cidade_cliente = '" & Texto_Sql(CMB_CIDADE.Text) & "', " &
            "cpf_cliente = '" & Texto_Sql(TXT_REFERENCIA.Text) & "', " &
            "digitou = '" & Texto_Sql(TXT_DIGITADO_POR.Text) & "', " &
            "cep_rua = '" & Texto_Sql(txt_cep_rua.Text) & "', " &
            "cmb_perdido = '" & Texto_Sql(cmb_perdido.Text) & "', " &
            "id_captador = '" & Texto_Sql(txt_id_captador.Text) & "', " &
            "captador = '" & Texto_Sql(cmb_captador.Text) & "', " &
            "valor_orcamento = '" & Texto_Sql(Replace(txt_valor_orcamento.Text, ",", ".")) & "', " &
            "hora_medicao = '" & Texto_Sql(txt_hora_medicao.Text) & "', " &
            "hora_apresentacao = '" & Texto_Sql(txt_hora_apresentacao.Text) & "', " &
            "concorrente_1 = '" & Texto_Sql(cmb_concorrente_1.Text) & "', " &
            "concorrente_2 = '" & Texto_Sql(cmb_concorrente_2.Text) & "', " &
            "concorrente_3 = '" & Texto_Sql(cmb_concorrente_3.Text) & "', " &
            "tipo_contato = '" & Texto_Sql(CMB_STATUS.Text) & "', " &
            "idvenda_indicador = '" & Texto_Sql(txt_idvenda_indicador.Text) & "', " &
            "idcod_indicador = '" & Texto_Sql(txt_idcod_indicador.Text) & "', " &
            "nome_indicador = '" & Texto_Sql(cmb_nome_indicador.Text) & "', " &
            "fone_contato = '" & Texto_Sql(TXT_TELEFONE_CONTATO.Text) & "' where id_atendimento = '" & Texto_Sql(TXT_ID_ATENDIMENTO.Text) & "'"

        ' The WHERE clause is the last part of the string. If the id field is empty, the statement
        ' targets rows with an empty id.
        Conexao.Execute(sql)

    End Sub
    ''' <summary>
    ''' Looks up a typed attendance id only when no sale is loaded, meaning TXT_ID_VENDA is empty,
    ''' and only when the id field is not empty.
    ''' </summary>
    Private Sub TXT_ID_ATENDIMENTO_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_ID_ATENDIMENTO.LostFocus
        If TXT_ID_VENDA.Text = "" Then
            If TXT_ID_ATENDIMENTO.Text <> "" Then
                ' Left-pads the id with zeros to six characters so it matches the stored form, for
                ' example 42 becomes 000042. Ids of six or more characters stay as typed.
                TXT_ID_ATENDIMENTO.Text = TXT_ID_ATENDIMENTO.Text.PadLeft(6, "0"c)
                Try
                    TB = New ADODB.Recordset
                    ' A client-side cursor makes RecordCount return the real row count, which the
                    ' test below depends on. The recordset stays open in the shared TB field after
                    ' the handler ends.
                    TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TB.Open("select * from atendimento where id_atendimento = '" & Texto_Sql(TXT_ID_ATENDIMENTO.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TB.RecordCount > 0 Then
                        ' When a row exists, the form is filled from TB by
                        ' Atualizar_Form_Atendimento. When nothing matches, the typed fields are
                        ' left as they are.
                        Atualizar_Form_Atendimento()
                    End If
                Catch ex As Exception
                    MsgBox("Erro de conexão. Tente novamente.", MsgBoxStyle.Information, "Informação.")
                    ' Any failure while opening the query shows a retry message and then calls
                    ' frm_acesso.Carregar_Dados_Conexao.
                    frm_acesso.Carregar_Dados_Conexao()
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies the current sale from TBPesq into the controls. The caller must already have opened
    ''' TBPesq on the wanted sale. On Error Resume Next means a failing assignment, such as a Null
    ''' field going into a Text property, is skipped and the next line still runs.
    ''' </summary>
    Private Sub Atualizar_Form_Venda()
        On Error Resume Next

        TBPesq.MoveFirst()

        ' A sale whose orc_val is "ven" is shown read-only by turning off saving and product
        ' registration. BT_LIMPAR_Click turns saving back on.
        If TBPesq("orc_val").Value = "ven" Then
            BT_SALVAR.Enabled = False
            BT_CADASTRAR_PRODUTO.Enabled = False
        Else
            BT_SALVAR.Enabled = True
            BT_CADASTRAR_PRODUTO.Enabled = True
        End If

        TXT_ID_ORCAMENTO.Text = TBPesq("id_orcamento").Value
        TXT_ID_VENDEDOR.Text = TBPesq("id_usuario").Value
        CMB_NOME_VENDEDOR.Text = TBPesq("nome_usuario").Value
        DT_DATA_EMISSAO.Text = TBPesq("data_venda").Value
        TXT_ID_VENDA.Text = TBPesq("id_venda").Value
        CMB_NOME_CCUSTO.Text = TBPesq("descricao_ccusto").Value
        TXT_ID_CCUSTO.Text = TBPesq("id_ccusto").Value
        TXT_ID_CLIENTE.Text = TBPesq("id_cliente").Value
        CMB_NOME_CLIENTE.Text = TBPesq("razao_social").Value
        ' Runs after the client id and name are set. The lines below then set TXT_ENDERECO, the
        ' phones and the cellphones from the sale record, so those values are the ones left in
        ' those controls.
        Consultar_Ficha_Cliente()
        TXT_ID_FORMA_PAGAMENTO.Text = TBPesq("id_fp").Value
        CMB_NOME_FORMA_PAGAMENTO.Text = TBPesq("descricao_fp").Value
        TXT_ID_FINANCEIRA.Text = TBPesq("id_financeira").Value
        CMB_NOME_FINANCEIRA.Text = TBPesq("descricao_financeira").Value
        TXT_ID_CONDICAO_PAGAMENTO.Text = TBPesq("id_cp").Value
        CMB_NOME_CONDICAO_PAGAMENTO.Text = TBPesq("descricao_cp").Value
        cmb_emitir_boleto.Text = TBPesq("emitir_boleto").Value
        TXT_ENDERECO.Text = TBPesq("endereco_entrega").Value
        TXT_ID_ATENDIMENTO.Text = TBPesq("id_atendimento").Value
        ' The money fields are shown with two decimals, so 1234.5 appears as 1234.50. novo_valor
        ' fills both the amount-to-finance field and the final financed field.
        TXT_SUBTOTAL_GERAL.Text = Format(TBPesq("subtotal").Value, "#0.00")
        TXT_DESCONTO.Text = Format(TBPesq("desconto_geral").Value, "#0.00")
        TXT_TOTAL_GERAL.Text = Format(TBPesq("total_geral").Value, "#0.00")
        TXT_VALOR_ENTRADA.Text = Format(TBPesq("valor_entrada").Value, "#0.00")
        TXT_VALOR_FINANCIAR.Text = Format(TBPesq("novo_valor").Value, "#0.00")
        TXT_COEFICIENTE.Text = Format(TBPesq("coeficiente_cp").Value, "#0.00")
        TXT_QUANTIDADE_PARCELA.Text = TBPesq("quantidade_parcela_cp").Value
        TXT_INTERVALO.Text = TBPesq("intervalo_cp").Value
        TXT_PRIMEIRA_PARCELA.Text = TBPesq("primeira_parcela_cp").Value
        TXT_DIA_VENCIMENTO.Text = TBPesq("corrigir_data").Value
        TXT_VALOR_PARCELA.Text = Format(TBPesq("corrigir_valor").Value, "#0.00")
        TXT_VALOR_FINAL_FINANCIADO.Text = Format(TBPesq("novo_valor").Value, "#0.00")
        DT_ENTREGAR_EM.Value = TBPesq("data_entrega").Value
        TXT_ID_CONDOMINIO.Text = TBPesq("id_condominio").Value
        CMB_NOME_CONDOMINIO.Text = TBPesq("nome_condominio").Value
        TXT_ID_ARQUITETO.Text = TBPesq("id_arquiteto").Value
        CMB_NOME_ARQUITETO.Text = TBPesq("nome_arquiteto").Value
        txt_observacao.Text = TBPesq("observacao").Value
        TXT_ENDERECO_ENTREGA.Text = TBPesq("endereco_entrega").Value
        ' Replaces the due day set from corrigir_data with the first two characters of the
        ' emission date text. If that text begins with 15/, the day becomes 15, so the result
        ' depends on the date picker's display format.
        TXT_DIA_VENCIMENTO.Text = Mid(DT_DATA_EMISSAO.Text, 1, 2)
        TXT_TELEFONE_01.Text = TBPesq("telefone_01").Value
        TXT_TELEFONE_02.Text = TBPesq("telefone_02").Value
        TXT_CELULAR_01.Text = TBPesq("celular_01").Value
        TXT_CELULAR_02.Text = TBPesq("celular_02").Value
        txt_venda_relacionada.Text = TBPesq("id_venda_relacionada").Value
        Lbl_Nome_Do_Computador.Text = TBPesq("nome_do_computador").Value

        ' The grid and the installment calculation run last, after every header field they may
        ' read has been filled.
        Carregar_Grid_Produtos_do_BD()
        Calcular_Parcelamento()

    End Sub
    ''' <summary>
    ''' Resets the form for a new entry. Rotina_Limpar is followed by clearing both grids, moving
    ''' focus to the attendance id and re-enabling save, which a loaded "ven" sale had disabled.
    ''' </summary>
    Private Sub BT_LIMPAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_LIMPAR.Click

        Rotina_Limpar()
        DBG_PRODUTOS.Rows.Clear()
        DBG_VENCIMENTOS.Rows.Clear()
        TXT_ID_ATENDIMENTO.Focus()
        BT_SALVAR.Enabled = True

    End Sub
    ''' <summary>
    ''' Each checklist button opens its own form through its default instance. It passes nothing
    ''' from this form.
    ''' </summary>
    Private Sub BT_CHECK_LIST_BANHEIRO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_CHECK_LIST_BANHEIRO.Click
        frm_cad_atendimento_checklist.Show()

    End Sub
    Private Sub BT_CHECK_LIST_HOME_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_CHECK_LIST_HOME.Click
        frm_cad_atendimento_checklist_home.Show()
    End Sub
    Private Sub BT_CHECK_LIST_DORMITORIO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_CHECK_LIST_DORMITORIO.Click
        frm_cad_atendimento_checklist_dormitorio.Show()
    End Sub
    Private Sub BT_CHECK_LIST_COZINHA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_CHECK_LIST_COZINHA.Click
        frm_cad_atendimento_checklist_cozinha.Show()
    End Sub
    ''' <summary>
    ''' Checks required fields in a fixed order: attendance id, client name, address, house number,
    ''' first phone. It reports only the first empty one.
    ''' </summary>
    Private Sub bt_promob_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_promob.Click
        If TXT_ID_ATENDIMENTO.Text <> "" Then
            If CMB_NOME_CLIENTE.Text <> "" Then
                If TXT_ENDERECO.Text <> "" Then
                    If TXT_NUMERO_ENDERECO.Text <> "" Then
                        If TXT_TELEFONE_01.Text <> "" Then
                            ' Each Shell call below raises an error if its path does not exist. On
                            ' Error Resume Next skips that error, so every listed path that exists
                            ' is started, which may be none, one or several.
                            On Error Resume Next
                            Shell("c:\Program files (x86)\Procad\promob studio\Romanzza\program\bin\promob.exe", AppWinStyle.MaximizedFocus)
                            Shell("c:\program files\procad\promob studio\Romanzza\program\bin\promob.exe", AppWinStyle.MaximizedFocus)
                            Shell("c:\Program files (x86)\Procad\promob studio\Inusitta\program\bin\promob.exe", AppWinStyle.MaximizedFocus)
                            Shell("c:\program files\procad\promob studio\Inusitta\program\bin\promob.exe", AppWinStyle.MaximizedFocus)
                            Shell("c:\Program files (x86)\Procad\promob studio\Favorita\program\bin\promob.exe", AppWinStyle.MaximizedFocus)
                            Shell("c:\program files\procad\promob studio\Favorita\program\bin\promob.exe", AppWinStyle.MaximizedFocus)
                            Shell("c:\Program files (x86)\Procad\promob studio\Evo Ambientes\program\bin\promob.exe", AppWinStyle.MaximizedFocus)
                            Shell("c:\program files\procad\promob studio\Evo Ambientes\program\bin\promob.exe", AppWinStyle.MaximizedFocus)
                            Shell("c:\Program files (x86)\Procad\promob studio\Tela Sul\program\bin\promob.exe", AppWinStyle.MaximizedFocus)
                            Shell("c:\program files\procad\promob studio\Tela Sul\program\bin\promob.exe", AppWinStyle.MaximizedFocus)
                            Shell("c:\Program files (x86)\Procad\promob studio\New\program\bin\promob.exe", AppWinStyle.MaximizedFocus)
                            Shell("c:\program files\procad\promob studio\New\program\bin\promob.exe", AppWinStyle.MaximizedFocus)

                        Else
                            MsgBox("Informe o telefone do cliente.", vbInformation, "Informação")
                        End If
                    Else
                        MsgBox("Informe o número da casa do cliente.", vbInformation, "Informação.")
                    End If
                Else
                    MsgBox("Informe o endereço do cliente.", vbInformation, "Informação.")
                End If
            Else
                MsgBox("Informe o nome do cliente.", vbInformation, "Informação.")
            End If
        Else
            MsgBox("O cadastro do atendimento tem que estar preenchido.", vbInformation, "Informação.")
        End If

    End Sub
    ''' <summary>
    ''' Checks the marketing-source combo when it loses focus. "Já é cliente" and "Indicação de
    ''' outro cliente" do nothing here. Any other value enables the indicator combo. If that value
    ''' is also not in the accepted list below, a message asks the user to choose again.
    ''' </summary>
    Private Sub CMB_MARKETING_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMB_MARKETING.LostFocus

        If CMB_MARKETING.Text <> "Já é cliente" Then ' se já é cliente não habilita o indicador
            If CMB_MARKETING.Text <> "Indicação de outro cliente" Then
                cmb_nome_indicador.Enabled = True
                If CMB_MARKETING.Text <> "Passou em frente da loja" Then
                    If CMB_MARKETING.Text <> "Captação do vendedor" Then
                        If CMB_MARKETING.Text <> "Outdoor" Then
                            If CMB_MARKETING.Text <> "Site da fábrica" Then
                                If CMB_MARKETING.Text <> "Site da loja" Then
                                    If CMB_MARKETING.Text <> "Indicação de arquiteto" Then
                                        If CMB_MARKETING.Text <> "Indicação de corretor" Then

                                            If CMB_MARKETING.Text <> "Revista / Jornal" Then
                                                If CMB_MARKETING.Text <> "Panfletagem" Then
                                                    If CMB_MARKETING.Text <> "Lista / Ap. Decorado" Then
                                                        If CMB_MARKETING.Text <> "Mala direta loja" Then

                                                            If CMB_MARKETING.Text <> "Rede de amigos" Then
                                                                If CMB_MARKETING.Text <> "Feiras e eventos" Then

                                                                    If CMB_MARKETING.Text <> "Propaganda(Carro)" Then

                                                                        If CMB_MARKETING.Text <> "Mail(Marketing)" Then
                                                                            If CMB_MARKETING.Text <> "Redes Sociais" Then
                                                                                If CMB_MARKETING.Text <> "Televisão" Then
                                                                                    If CMB_MARKETING.Text <> "Rádio" Then
                                                                                        If CMB_MARKETING.Text <> "Localização" Then

                                                                                            ' This second test for "Rede de amigos" is always
                                                                                            ' true at this depth, because the same value was
                                                                                            ' already excluded above. Reaching this point
                                                                                            ' therefore always shows the message.
                                                                                            If CMB_MARKETING.Text <> "Rede de amigos" Then
                                                                                                MsgBox("Informação inválida. Escolha a informação.", vbInformation, "Informação.")

                                                                                            End If


                                                                                        End If
                                                                                    End If
                                                                                End If
                                                                            End If
                                                                        End If
                                                                    End If
                                                                End If
                                                            End If

                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reruns the payment-method lookup every time the selected payment method changes, including
    ''' changes made in code.
    ''' </summary>
    Private Sub CMB_NOME_FORMA_PAGAMENTO_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMB_NOME_FORMA_PAGAMENTO.SelectedIndexChanged
        Rotina_Pesquisar_Forma_Pagamento()
    End Sub


End Class
