' Clears, loads and saves the sales-attendance form, which records one customer service as a
' visit, quote, contact or sale. BT_SALVAR_Click checks that a status and a company are chosen,
' then Rotina_Salvar branches on the status code to the matching save routine. The sale branch
' first checks the installment grid against the grand total. The contact branch checks the
' required fields and then calls Gravar_Contato, which either numbers a new record or updates an
' existing one. The methods share the module-level recordset TB, the connection Conexao and the
' flags loaded by frm_acesso.Carregar_Dados_Conexao.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Windows.Forms
Imports CrystalDecisions.ReportSource
Imports System.Drawing.Printing.PrintDocument
Imports System.Security.Cryptography


Partial Public Class frm_cad_vender
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Resets the visit fields to blank. Money fields are set to "0,00" and the hour boxes to
    ''' "00:00", so later parsing finds valid defaults. All three appointment dates are set to the
    ''' current moment.
    ''' </summary>
    Private Sub Limpar_Dados_Atendimento()
        TXT_CONTATO.Text = ""
        TXT_TELEFONE_CONTATO.Text = ""
        TXT_ID_ARQUITETO.Text = ""
        CMB_NOME_ARQUITETO.Text = ""
        TXT_ID_CONDOMINIO.Text = ""
        CMB_NOME_CONDOMINIO.Text = ""
        CMB_PERFIL_CLIENTE.Text = ""
        CMB_MOTIVACAO_CLIENTE.Text = ""
        TXT_PERSPECTIVA_VENDA.Text = "0,00"
        txt_valor_orcamento.Text = "0,00"
        CMB_MARKETING.Text = ""
        CMB_TIPO_PROJETO.Text = ""
        TXT_CONCORRENTES.Text = ""
        TXT_PERDIDO.Text = ""
        TXT_AMBIENTES.Text = ""
        DT_DATA_MEDICAO.Value = Now
        DT_DATA_APRESENTACAO.Value = Now
        DT_DATA_FECHAMENTO.Value = Now
        TXT_REFERENCIA.Text = ""
        TXT_DIGITADO_POR.Text = ""
        TXT_ENDERECO_ENTREGA.Text = ""
        cmb_perdido.Text = ""
        txt_id_captador.Text = ""
        cmb_captador.Text = ""
        txt_idcod_indicador.Text = ""
        cmb_nome_indicador.Text = ""
        txt_idvenda_indicador.Text = ""
        txt_hora_medicao.Text = "00:00"
        txt_hora_apresentacao.Text = "00:00"
        cmb_concorrente_1.Text = ""
        cmb_concorrente_2.Text = ""
        cmb_concorrente_3.Text = ""


    End Sub

    ''' <summary>
    ''' Resets the product entry boxes to blank, with a default quantity of 1,00 and zero prices.
    ''' </summary>
    Private Sub Limpar_Dados_Produto()
        TXT_ID_PRODUTO.Text = ""
        CMB_NOME_PRODUTO.Text = ""
        cmb_tipo_madeira.Text = ""
        TXT_UM.Text = ""
        TXT_QUANTIDADE.Text = "1,00"
        TXT_VALOR_UNITARIO.Text = "0,00"
        TXT_VALOR_TOTAL.Text = "0,00"
        TXT_DESCRICAO_PRODUTO.Text = ""

    End Sub

    ''' <summary>
    ''' Resets the payment plan to one installment with coefficient 1,00 and zero amounts.
    ''' TXT_PRIMEIRA_PARCELA becomes "0", the value Rotina_Salvar treats as a plan that has a down
    ''' payment.
    ''' </summary>
    Private Sub Limpar_Dados_Parcelamento()
        TXT_VALOR_ENTRADA.Text = "0,00"
        TXT_VALOR_FINANCIAR.Text = "0,00"
        TXT_COEFICIENTE.Text = "1,00"
        TXT_QUANTIDADE_PARCELA.Text = "1"
        TXT_INTERVALO.Text = "0"
        TXT_PRIMEIRA_PARCELA.Text = "0"
        TXT_DIA_VENCIMENTO.Text = "1"
        TXT_VALOR_PARCELA.Text = "0,00"
        TXT_VALOR_FINAL_FINANCIADO.Text = "0,00"
        txt_cheque_inicial.Text = ""
        txt_conta_corrente.Text = ""
        cmb_emitir_boleto.Text = ""

    End Sub

    ''' <summary>
    ''' Copies the current row of TB into the controls, so TB must be open and positioned on a row.
    ''' With On Error Resume Next, a failing assignment such as a null field or an invalid date is
    ''' skipped and the remaining fields still load.
    ''' </summary>
    Private Sub Atualizar_Form_Atendimento()
        On Error Resume Next
        TXT_ID_ATENDIMENTO.Text = TB.Fields("id_atendimento").Value
        DT_DATA_EMISSAO.Value = TB.Fields("data_emissao").Value
        TXT_ID_VENDEDOR.Text = TB.Fields("id_usuario").Value
        TXT_ID_CLIENTE.Text = TB.Fields("id_cliente").Value
        CMB_NOME_CLIENTE.Text = TB.Fields("nome_cliente").Value
        TXT_ENDERECO.Text = TB.Fields("endereco").Value
        TXT_TELEFONE_01.Text = TB.Fields("telefone_01").Value
        TXT_TELEFONE_02.Text = TB.Fields("telefone_02").Value
        DT_DATA_MEDICAO.Value = TB.Fields("data_medicao").Value
        TXT_EMAIL.Text = TB.Fields("e_mail").Value
        DT_DATA_APRESENTACAO.Value = TB.Fields("data_apresentacao").Value
        TXT_ID_ARQUITETO.Text = TB.Fields("id_arquiteto").Value
        CMB_NOME_ARQUITETO.Text = TB.Fields("nome_arquiteto").Value
        CMB_MARKETING.Text = TB.Fields("como_conheceu").Value
        CMB_PERFIL_CLIENTE.Text = TB.Fields("perfil_cliente").Value
        CMB_MOTIVACAO_CLIENTE.Text = TB.Fields("motivacao_cliente").Value
        ' Formats with two decimals and no thousands separator, so 1234.5 becomes 1234,50 under a
        ' comma-decimal culture.
        TXT_PERSPECTIVA_VENDA.Text = (Format(TB.Fields("perspectiva_investimento").Value, "#0.00")).ToString()
        TXT_CONCORRENTES.Text = TB.Fields("concorrentes").Value
        TXT_PERDIDO.Text = TB.Fields("motivo_fechamento").Value
        TXT_CELULAR_01.Text = TB.Fields("celular_01").Value
        CMB_OPERADORA_01.Text = TB.Fields("operadora_01").Value
        TXT_CELULAR_02.Text = TB.Fields("celular_02").Value
        CMB_OPERADORA_02.Text = TB.Fields("operadora_02").Value
        TXT_ID_CONDOMINIO.Text = TB.Fields("ind_codigo").Value
        CMB_NOME_CONDOMINIO.Text = TB.Fields("nome_condominio").Value
        DT_DATA_FECHAMENTO.Value = TB.Fields("data_previsao_fechamento").Value
        TXT_PONTO_REFERENCIA.Text = TB.Fields("ponto_referencia").Value
        TXT_BAIRRO.Text = TB.Fields("bairro").Value
        TXT_CONTATO.Text = TB.Fields("contato").Value
        TXT_TELEFONE_CONTATO.Text = TB.Fields("fone_contato").Value
        CMB_TIPO_PROJETO.Text = TB.Fields("tipo_projeto").Value
        TXT_NUMERO_ENDERECO.Text = TB.Fields("numero_cliente").Value
        TXT_COMPLEMENTO.Text = TB.Fields("complemento").Value
        CMB_CIDADE.Text = TB.Fields("cidade_cliente").Value
        TXT_DIGITADO_POR.Text = TB.Fields("digitou").Value
        CMB_NOME_CLIENTE.Text = TB.Fields("nome_cliente").Value
        frm_menu.CMB_RAZAO_EMPRESA.Text = TB.Fields("razao_social_empresa").Value
        ' Pads the company id to three digits, so 7 becomes "007".
        frm_menu.TXT_ID_EMPRESA.Text = TB.Fields("id_empresa").Value.ToString.PadLeft(3, "0"c)
        CMB_NOME_VENDEDOR.Text = TB.Fields("nome_vendedor").Value
        TXT_AMBIENTES.Text = TB.Fields("descricao").Value
        CMB_NOME_ARQUITETO.Text = TB.Fields("nome_arquiteto").Value
        txt_cep_rua.Text = TB.Fields("cep_rua").Value
        cmb_perdido.Text = TB.Fields("cmb_perdido").Value
        txt_id_captador.Text = TB.Fields("id_captador").Value
        cmb_captador.Text = TB.Fields("captador").Value
        CMB_UF.Text = TB.Fields("uf").Value
        TXT_REFERENCIA.Text = TB.Fields("cpf_cliente").Value
        txt_hora_apresentacao.Text = TB.Fields("hora_apresentacao").Value
        txt_hora_medicao.Text = TB.Fields("Hora_medicao").Value
        cmb_concorrente_1.Text = TB.Fields("concorrente_1").Value
        cmb_concorrente_2.Text = TB.Fields("concorrente_2").Value
        cmb_concorrente_3.Text = TB.Fields("concorrente_3").Value
        txt_valor_orcamento.Text = (Format(TB.Fields("valor_orcamento").Value, "#0.00")).ToString()
        txt_idvenda_indicador.Text = TB.Fields("idvenda_indicador").Value
        txt_idcod_indicador.Text = TB.Fields("idcod_indicador").Value
        cmb_nome_indicador.Text = TB.Fields("nome_indicador").Value


        If TXT_PERDIDO.Text <> "" Then


        End If
    End Sub

    ''' <summary>
    ''' Saving needs both a status and a selected company. If the status is missing, the message
    ''' asks for it and focus returns to the status box.
    ''' </summary>
    Private Sub BT_SALVAR_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT_SALVAR.Click

        If CMB_STATUS.Text <> "" Then
            If (frm_menu.TXT_ID_EMPRESA.Text <> "") And (frm_menu.CMB_RAZAO_EMPRESA.Text <> "") Then
                Rotina_Salvar()
            Else
                MsgBox("Escolha a empresa que o movimento será salvo.", MsgBoxStyle.Information, "Informação.")
            End If
        Else
            MsgBox("Informa a opção a ser salva: atendimento, venda ou orçamento.", MsgBoxStyle.Information, "Informação.")
            CMB_STATUS.Focus()
        End If

    End Sub

    Private Sub Rotina_Salvar()
        Call frm_acesso.Carregar_Dados_Conexao()
        ' Counts the product grid rows, so vContador_Itens ends equal to DBG_PRODUTOS.RowCount.
        vContador_Itens = 0
        For j As Integer = 0 To DBG_PRODUTOS.RowCount - 1
            vContador_Itens = vContador_Itens + 1
        Next

        ' The status codes are "ate" (visit), "orc" (quote), "ctt" (contact) and "ven" (sale). Any
        ' other text saves nothing and shows no message.
        If CMB_STATUS.Text = "ate" Then '############################################### salvar atendimento

            ' When the loaded setting vReferencia_Obrigatoria is "Sim", a visit cannot be saved
            ' without a reference code.
            If vReferencia_Obrigatoria = "Sim" Then
                If TXT_REFERENCIA.Text = "" Then
                    MsgBox("Informe o codigo de referência.", MsgBoxStyle.Information, "Informação.")
                Else
                    Salvar_Atendimento()
                End If
            Else
                Salvar_Atendimento()
            End If

        ElseIf CMB_STATUS.Text = "orc" Then '############################################### salvar orçamento

            Salvar_Orcamento()

        ElseIf CMB_STATUS.Text = "ctt" Then '############################################### salvar contato

            Salvar_Contato()

        ElseIf CMB_STATUS.Text = "ven" Then '################################################ salvar venda

            ' A sale always takes the current moment as its emission date, before any optional
            ' delivery-date calculation.
            DT_DATA_EMISSAO.Value = Now

            If VData_Entrega_Automatica = "Sim" Then
                Somar_Dias_Entrega()
            End If
            Dim dif As Integer
            ' When a down payment is present, the installment coded "001" must fall due within 10
            ' days. Its due date is read from the first 10 characters of column 2. For example,
            ' with today 01/03 and a due date of 15/03 the gap is 14 days, so the save is aborted.
            If TXT_PRIMEIRA_PARCELA.Text = "0" Then
                For A As Integer = 0 To DBG_VENCIMENTOS.RowCount - 1
                    If DBG_VENCIMENTOS.Rows(A).Cells(0).Value = "001" Then
                        Dim dateInicial As Date = Format(Now, "dd/MM/yyyy")
                        Dim dateFinal As Date = Mid(DBG_VENCIMENTOS.Rows(A).Cells(2).Value, 1, 10)
                        Dim dreturn = DateDiff(DateInterval.Day, dateInicial, dateFinal)
                        dif = CInt(dreturn)
                        If dif > 10 Then
                            MsgBox("Para uma condição de pagamento que possui entrada, o primeiro pagamento não pode ser superior a 10 dias", MsgBoxStyle.Information, "Erro.")
                            Exit Sub

                        End If
                    End If
                Next
            End If

            ' The entry check compares the exact text "0,00". A box holding "0" or "0,0" therefore
            ' passes even though no down payment was entered.
            If CDbl(TXT_PRIMEIRA_PARCELA.Text) = 0 And TXT_VALOR_ENTRADA.Text = "0,00" Then
                MsgBox("Informe o valor da entrada", MsgBoxStyle.Information, "Informação.")
                TXT_VALOR_ENTRADA.Focus()

            Else
                ' Sums the installments in column 1 after rounding each one to two decimals, then
                ' compares the sum with TXT_SUBTOTAL_GERAL. For example, three installments of
                ' 333,33 add up to 999,99, which does not match a total of 1000,00, so the message
                ' shows the sum and nothing is saved.
                Dim vValor_Parcela As Double = 0
                For j As Integer = 0 To DBG_VENCIMENTOS.RowCount - 1
                    ' CInt rounds the value before the test. An installment below 0,50 therefore
                    ' counts as zero and is left out of the sum.
                    If CInt(DBG_VENCIMENTOS.Rows(j).Cells(1).Value) > 0 Then
                        vValor_Parcela = vValor_Parcela + CDbl(Format(CDbl(DBG_VENCIMENTOS.Rows(j).Cells(1).Value), "#0.00"))
                    End If
                Next
                If CDbl(Format(vValor_Parcela, "#0.00")) <> CDbl(TXT_SUBTOTAL_GERAL.Text) Then
                    MsgBox("Valores informados incorretamente. Verifique valor da venda ou valor das parcelas. A somas das parcelas é igual a RS " & Format(vValor_Parcela, "#0.00"), MsgBoxStyle.Information, "Informação.")
                Else
                    Salvar_Venda()
                    ' Resets the emission date after saving, so the next sale starts from the
                    ' current moment.
                    DT_DATA_EMISSAO.Value = Now
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' When vObrigatorioDadosAte is "Sim", fields are checked in order: company, seller, client
    ''' name, phone, email, mobile. The first missing one stops the save and gets focus. For a
    ''' missing seller code, focus goes to the seller name combo. When the setting is not "Sim", the
    ''' contact is written without any checks.
    ''' </summary>
    Private Sub Salvar_Contato()
        Call frm_acesso.Carregar_Dados_Conexao()
        If vObrigatorioDadosAte = "Sim" Then
            If frm_menu.CMB_RAZAO_EMPRESA.Text <> "" Then
                If TXT_ID_VENDEDOR.Text <> "" Then
                    If CMB_NOME_CLIENTE.Text <> "" Then
                        If TXT_TELEFONE_01.Text <> "" Then
                            If TXT_EMAIL.Text <> "" Then
                                If TXT_CELULAR_01.Text <> "" Then
                                    Gravar_Contato()
                                Else
                                    MsgBox("Informar o número do celular.", MsgBoxStyle.Information, "Informação.")
                                    TXT_CELULAR_01.Focus()
                                End If
                            Else
                                MsgBox("Informe o email do cliente.", MsgBoxStyle.Information, "Informação.")
                                TXT_EMAIL.Focus()
                            End If
                        Else
                            MsgBox("Informe o telefone do cliente para futuro contato.", MsgBoxStyle.Information, "Dado obrigatório.")
                            TXT_TELEFONE_01.Focus()
                        End If
                    Else
                        MsgBox("Informe o nome do cliente.", MsgBoxStyle.Information, "Dado obrigatório.")
                        CMB_NOME_CLIENTE.Focus()
                    End If
                Else
                    MsgBox("Informe o código do vendedor.", MsgBoxStyle.Information, "Dado obrigatório.")
                    CMB_NOME_VENDEDOR.Focus()
                End If
            Else
                MsgBox("Informe a empresa para gravar.", MsgBoxStyle.Information, "Informação.")
            End If
        Else
            Gravar_Contato()
        End If

    End Sub

    ''' <summary>
    ''' An empty attendance id means a new record. Otherwise the existing row with that id is
    ''' updated.
    ''' </summary>
    Private Sub Gravar_Contato()
        If TXT_ID_ATENDIMENTO.Text = "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The new id is the last id_atendimento in the sorted table plus one, padded to six
            ' digits. For example, after 41 the new id is "000042". An empty table starts at
            ' "000001".
            TB.Open("Select * from atendimento order by id_atendimento", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveLast()
                TXT_ID_ATENDIMENTO.Text = TB.Fields("id_atendimento").Value + 1
                TXT_ID_ATENDIMENTO.Text = TXT_ID_ATENDIMENTO.Text.PadLeft(6, "0"c)

            Else
                TXT_ID_ATENDIMENTO.Text = "000001"

            End If

            ' The client folder is created before the record is written. TB stays open over the
            ' atendimento table while Rotina_Gravar_Atendimento runs and is closed only
            ' afterwards.
            Criar_Pasta()
            Call Rotina_Gravar_Atendimento()
            TB.Close()
        Else
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmdAtendimento As New ADODB.Command
            cmdAtendimento.ActiveConnection = Conexao
            ' The id is passed as a text parameter of up to 255 characters instead of being joined
            ' into the SQL string.
            cmdAtendimento.CommandText = "Select * from atendimento where id_atendimento = ?"
            cmdAtendimento.Parameters.Append(cmdAtendimento.CreateParameter("id_atendimento", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, TXT_ID_ATENDIMENTO.Text))
            TB.Open(cmdAtendimento, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' If no row has this id, nothing is updated and no message is shown.
            If TB.RecordCount > 0 Then
                Call Rotina_Alterar_Atendimento()
            End If
            TB.Close()
        End If
        ' Keeps the saved id and the path of its ficha_atendimento.pdf in vPesquisa0 and
        ' vPesquisa1 before the form is cleared. When the server is "localhost", the path uses the
        ' local drive. Otherwise it uses the server's share, for example
        ' \\X\winnet\clientes\000042\ficha_atendimento.pdf for server X.
        vPesquisa0 = TXT_ID_ATENDIMENTO.Text

        If vServidor = "localhost" Then
            vPesquisa1 = "c:\winnet\clientes\" & TXT_ID_ATENDIMENTO.Text & "\ficha_atendimento.pdf"

        Else
            vPesquisa1 = "\\" & vServidor & "\winnet\clientes\" & TXT_ID_ATENDIMENTO.Text & "\ficha_atendimento.pdf"
        End If
        ' Clears the form after the save and puts focus back on the id box, ready for the next
        ' entry.
        Limpar_Form()
        TXT_ID_ATENDIMENTO.Focus()

    End Sub


End Class
