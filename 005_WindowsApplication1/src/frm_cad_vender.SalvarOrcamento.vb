' Saves budgets to venda_a and customer visits to atendimento, mostly from this form's text boxes,
' combos and date pickers. Salvar_Orcamento inserts or updates the venda_a row keyed by
' TXT_ID_ORCAMENTO, then calls Salvar_Orcamento_B, shows the budget report and calls Limpar_Form.
' Salvar_Atendimento can enforce required fields, then hands off to Gravar_Atendimento.
' Gravar_Atendimento either numbers a new visit, creates its folders and calls
' Rotina_Gravar_Atendimento, or alters an existing one, and in both cases calls
' Gravar_Rastreamento. Statements with ? placeholders are built by Criar_Comando, and all the
' methods share the TB recordset, the Conexao connection and the sql string.
Partial Public Class frm_cad_vender
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gerar_Id_Orcamento runs before the lookup, and the lookup keys on TXT_ID_ORCAMENTO. A row
    ''' found under that id is updated in place. Otherwise a new row is inserted with a freshly
    ''' numbered visit id.
    ''' </summary>
    Private Sub Salvar_Orcamento()
        frm_acesso.Carregar_Dados_Conexao()
        Gerar_Id_Orcamento()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The connection argument is left blank because the Command from Criar_Comando already
        ' carries Conexao.
        TB.Open(Criar_Comando("Select * from venda_a where id_orcamento = ?", TXT_ID_ORCAMENTO.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' A client-side cursor makes RecordCount a real count, so zero means the budget id is new
        ' and the insert branch runs.
        If TB.RecordCount = 0 Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from atendimento order by id_atendimento", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' The highest id is the last row of the sorted set. Adding 1 and padding to six
                ' digits turns 000041 into 42 and then 000042. An empty table starts at 000001.
                TB.MoveLast()
                TXT_ID_ATENDIMENTO.Text = TB.Fields.Item("id_atendimento").Value + 1
                TXT_ID_ATENDIMENTO.Text = TXT_ID_ATENDIMENTO.Text.PadLeft(6, "0")
            Else
                TXT_ID_ATENDIMENTO.Text = "000001"
            End If


            ' Columns with no form value get fixed literals: 'Nao' flags, '0.00' amounts, blank
            ' texts, numero_nf '00000NFNE' and orc_val 'orc'. Each ? maps in order to one argument
            ' of the call below, so a new column needs a placeholder and an argument at the same
            ' position. corrigir_valor takes TXT_VALOR_PARCELA and novo_valor takes
            ' TXT_VALOR_FINAL_FINANCIADO, while valor_juros and valor_entrada start at '0.00'.
            sql = "insert into venda_a(id_orcamento,data_venda,id_cliente,razao_social,id_cp,descricao_cp," &
                                "quantidade_parcela_cp,acrescimo_cp,intervalo_cp,coeficiente_cp, primeira_parcela_cp,id_fp,descricao_fp,endereco_entrega," &
                                "id_transportadora,razao_social_transportadora,id_usuario,nome_usuario,autenticado,numero_nf,total_geral, comissao," &
                                "observacao,desconto_geral,subtotal,orc_val,id_ccusto,descricao_ccusto,valor_custo,data_entrega,valor_recebido,valor_troco," &
                                "corrigir_valor,corrigir_data, novo_valor,valor_juros,valor_entrada,dados_financeiros,valor_frete,codigo_municipio," &
                                "cheque_pre_recebido,rel_cheque_recebido,servico_terminado,pos_venda, id_atendimento,desconto_01,desconto_02,desconto_03," &
                                "desconto_04,desconto_05,id_arquiteto,id_condominio,nome_condominio,id_usuario_2,nome_usuario_2,id_usuario_3, nome_usuario_3," &
                                "id_captador,nome_captador,tipo_despesa,nome_arquiteto,id_empresa,razao_social_empresa,vlr_icms,vlr_frete,vlr_outros,vlr_vendedor,vlr_indicador," &
                                " vlr_montador,telefone_01,telefone_02,celular_01,celular_02,nome_do_computador) " &
                                "values (?,?,?,?,?,?,?,'0.00',?,?,?,?,?,?,'','',?,?,'Nao','00000NFNE',?,'0.00',?,?,?,'orc',?,?,?,?,'0.00','0.00',?,'00',?,'0.00','0.00','','0.00','','Nao','Nao','Nao','Nao',?,'0.00','0.00','0.00','0.00','0.00',?,?,?,'','','','','','',?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            Debug.Print(sql)
            ' Decimal fields have commas swapped for dots, so a typed 12,5 is sent as 12.5. Dates
            ' are sent as yyyy-MM-dd text. Company id and name come from frm_menu rather than this
            ' form.
            Criar_Comando(sql,
                TXT_ID_ORCAMENTO.Text, Format(DT_DATA_EMISSAO.Value, "yyyy-MM-dd"), TXT_ID_CLIENTE.Text, CMB_NOME_CLIENTE.Text, TXT_ID_CONDICAO_PAGAMENTO.Text, CMB_NOME_CONDICAO_PAGAMENTO.Text, TXT_QUANTIDADE_PARCELA.Text,
                TXT_INTERVALO.Text, Replace(TXT_COEFICIENTE.Text, ",", "."), TXT_PRIMEIRA_PARCELA.Text, TXT_ID_FORMA_PAGAMENTO.Text, CMB_NOME_FORMA_PAGAMENTO.Text, TXT_ENDERECO_ENTREGA.Text,
                TXT_ID_VENDEDOR.Text, CMB_NOME_VENDEDOR.Text,
                Replace(TXT_TOTAL_GERAL.Text, ",", "."),
                txt_observacao.Text, Replace(TXT_DESCONTO.Text, ",", "."), Replace(TXT_SUBTOTAL_GERAL.Text, ",", "."),
                TXT_ID_CCUSTO.Text, CMB_NOME_CCUSTO.Text, Replace(vValor_Custo, ",", "."), Format(DT_ENTREGAR_EM.Value, "yyyy-MM-dd"),
                Replace(TXT_VALOR_PARCELA.Text, ",", "."),
                Replace(TXT_VALOR_FINAL_FINANCIADO.Text, ",", "."),
                TXT_ID_ATENDIMENTO.Text,
                TXT_ID_ARQUITETO.Text, TXT_ID_CONDOMINIO.Text, CMB_NOME_CONDOMINIO.Text,
                vTipo_Despesa, CMB_NOME_ARQUITETO.Text, frm_menu.TXT_ID_EMPRESA.Text, frm_menu.CMB_RAZAO_EMPRESA.Text,
                Replace(txt_vlr_icms.Text, ",", "."), Replace(txt_vlr_frete.Text, ",", "."), Replace(txt_vlr_outros.Text, ",", "."), Replace(txt_vlr_vendedor.Text, ",", "."), Replace(txt_vlr_indicador.Text, ",", "."), Replace(txt_vlr_montador.Text, ",", "."),
                TXT_TELEFONE_01.Text, TXT_TELEFONE_02.Text, TXT_CELULAR_01.Text, TXT_CELULAR_02.Text, vNomeDoComputador).Execute()
        Else
            ' Only the columns listed here are rewritten. tipo_despesa, nome_arquiteto,
            ' id_empresa, razao_social_empresa and the phone columns keep the values written at
            ' insert. desconto_geral stores TXT_DESCONTO, as the insert does.
            sql = "update venda_a set data_venda = ?, id_cliente = ?, razao_social = ?, id_cp = ?, descricao_cp = ?, quantidade_parcela_cp = ?, acrescimo_cp = '0.00', intervalo_cp = ?, coeficiente_cp = ?, primeira_parcela_cp = ?, id_fp = ?, descricao_fp = ?, endereco_entrega = ?, id_transportadora = '', razao_social_transportadora = '', id_usuario = ?, nome_usuario = ?, autenticado = 'Nao', numero_nf = '00000NFNE', total_geral = ?, comissao = '0.00', observacao = ?, desconto_geral = ?, subtotal = ?, orc_val = 'orc', id_ccusto = ?, descricao_ccusto = ?, valor_custo = ?, data_entrega = ?, valor_recebido = '0.00', valor_troco = '0.00', corrigir_valor = ?, corrigir_data = '', novo_valor = ?, valor_juros = ?, valor_entrada = ?, dados_financeiros = '', valor_frete = '0.00', codigo_municipio = '', cheque_pre_recebido = 'Nao', rel_cheque_recebido = 'Nao', servico_terminado = 'Nao', pos_venda = 'Nao', desconto_01 = '0.00', desconto_02 = '0.00', desconto_03 = '0.00', desconto_04 = '0.00', desconto_05 = '0.00', id_arquiteto = ?, id_atendimento = ?, id_condominio = ?, id_usuario_2 = '', nome_usuario_2 = '', id_usuario_3 = '', nome_usuario_3 = '', id_captador = '', vlr_icms = ?, vlr_frete = ?, vlr_outros = ?, vlr_vendedor = ?, vlr_indicador = ?, vlr_montador = ?, nome_captador = '', nome_do_computador = ?, nome_condominio = ? where  id_orcamento = ?"
            Debug.Print(sql)
            ' Arguments follow this statement's own placeholder order, with the budget id last for
            ' the where clause. valor_juros is the financed value minus TXT_TOTAL_GERAL, converted
            ' implicitly to numbers: 1150,50 minus 1000,00 gives 150.5 under a comma-decimal
            ' culture, and the result is turned back to text before the swap. Unlike the insert,
            ' valor_entrada takes TXT_VALOR_ENTRADA.
            Criar_Comando(sql,
                Format(DT_DATA_EMISSAO.Value, "yyyy-MM-dd"), TXT_ID_CLIENTE.Text, CMB_NOME_CLIENTE.Text, TXT_ID_CONDICAO_PAGAMENTO.Text, CMB_NOME_CONDICAO_PAGAMENTO.Text, TXT_QUANTIDADE_PARCELA.Text,
                TXT_INTERVALO.Text, Replace(TXT_COEFICIENTE.Text, ",", "."), TXT_PRIMEIRA_PARCELA.Text, TXT_ID_FORMA_PAGAMENTO.Text, CMB_NOME_FORMA_PAGAMENTO.Text, TXT_ENDERECO_ENTREGA.Text,
                TXT_ID_VENDEDOR.Text, CMB_NOME_VENDEDOR.Text,
                Replace(TXT_TOTAL_GERAL.Text, ",", "."),
                txt_observacao.Text, Replace(TXT_DESCONTO.Text, ",", "."),
                Replace(TXT_SUBTOTAL_GERAL.Text, ",", "."),
                TXT_ID_CCUSTO.Text, CMB_NOME_CCUSTO.Text, Replace(vValor_Custo, ",", "."), Format(DT_ENTREGAR_EM.Value, "yyyy-MM-dd"),
                Replace(TXT_VALOR_PARCELA.Text, ",", "."),
                Replace(TXT_VALOR_FINAL_FINANCIADO.Text, ",", "."), Replace(TXT_VALOR_FINAL_FINANCIADO.Text - TXT_TOTAL_GERAL.Text, ",", "."), Replace(TXT_VALOR_ENTRADA.Text, ",", "."),
                TXT_ID_ARQUITETO.Text, TXT_ID_ATENDIMENTO.Text, TXT_ID_CONDOMINIO.Text,
                Replace(txt_vlr_icms.Text, ",", "."), Replace(txt_vlr_frete.Text, ",", "."), Replace(txt_vlr_outros.Text, ",", "."), Replace(txt_vlr_vendedor.Text, ",", "."), Replace(txt_vlr_indicador.Text, ",", "."), Replace(txt_vlr_montador.Text, ",", "."),
                vNomeDoComputador, CMB_NOME_CONDOMINIO.Text, TXT_ID_ORCAMENTO.Text).Execute()
        End If

        ' Called after venda_a is written and before Limpar_Form, so the form's controls are still
        ' filled.
        Call Salvar_Orcamento_B()

        frm_rel_orcamento.MdiParent = frm_menu
        frm_rel_orcamento.Show()

        ' Both globals are copied from the controls after frm_rel_orcamento.Show returns and
        ' before Limpar_Form runs.
        vNumero_Contrato = TXT_ID_VENDA.Text
        vPesquisa0 = TXT_ID_ORCAMENTO.Text

        Limpar_Form()



    End Sub

    ''' <summary>
    ''' When vObrigatorioDadosAte is "Sim", fields are checked in a fixed order. The first missing
    ''' one shows its message, moves focus to its control and stops the save. Any other flag value
    ''' skips all checks. Each field only has to be non-empty, except the sales perspective, which
    ''' must be a positive number.
    ''' </summary>
    Private Sub Salvar_Atendimento()

        frm_acesso.Carregar_Dados_Conexao()

        'Orbigatorio Preeencher todos dados do cliente.

        If vObrigatorioDadosAte = "Sim" Then
            ' A missing company moves no focus, since its combo is on frm_menu.
            If Not frm_menu.CMB_RAZAO_EMPRESA.Text = "" Then
                If Not TXT_ID_VENDEDOR.Text = "" Then
                    If Not CMB_NOME_CLIENTE.Text = "" Then
                        If Not TXT_ENDERECO.Text = "" Then
                            If Not TXT_TELEFONE_01.Text = "" Then

                                If Not CMB_MARKETING.Text = "" Then
                                    If Not TXT_AMBIENTES.Text = "" Then
                                        ' Empty or non-numeric text, zero or a negative value
                                        ' shows the message.
                                        If IsNumeric(TXT_PERSPECTIVA_VENDA.Text) AndAlso CDbl(TXT_PERSPECTIVA_VENDA.Text) > 0 Then
                                            If Not TXT_EMAIL.Text = "" Then
                                                If Not TXT_CELULAR_01.Text = "" Then
                                                    If Not txt_cep_rua.Text = "" Then

                                                        Call Gravar_Atendimento()
                                                    Else
                                                        MsgBox("Informe o CEP da rua/municipio.", MsgBoxStyle.Information, "Informação.")
                                                        txt_cep_rua.Focus()
                                                    End If

                                                Else
                                                    MsgBox("Informar o número do celular.", MsgBoxStyle.Information, "Informação.")
                                                    TXT_CELULAR_01.Focus()
                                                End If

                                            Else
                                                MsgBox("Informe o email do cliente.", MsgBoxStyle.Information, "Informação.")
                                                TXT_EMAIL.Focus()
                                            End If


                                        Else
                                            MsgBox("Informe quanto o cliente pretende gastar. Esse valor pode ser simbólico na primeira vez.", MsgBoxStyle.Information, "Dado obrigatório.")
                                            TXT_PERSPECTIVA_VENDA.Focus()
                                        End If

                                    Else
                                        MsgBox("Informe a descrição dos ambientes do cliente.", MsgBoxStyle.Information, "Dado obrigatório.")
                                        TXT_AMBIENTES.Focus()
                                    End If

                                Else
                                    MsgBox("Informe como o cliente conheceu a loja.", MsgBoxStyle.Information, "Dado obrigatório.")
                                    CMB_MARKETING.Focus()
                                End If

                            Else
                                MsgBox("Informe o telefone do cliente para futuro contato.", MsgBoxStyle.Information, "Dado obrigatório.")
                                TXT_TELEFONE_01.Focus()
                            End If

                        Else
                            MsgBox("Informe o endereço do cliente.", MsgBoxStyle.Information, "Dado obrigatório.")
                            TXT_ENDERECO.Focus()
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
            Call Gravar_Atendimento()
        End If
    End Sub
    ''' <summary>
    ''' An empty TXT_ID_ATENDIMENTO means a new visit: the next number is taken from atendimento,
    ''' folders are created and Rotina_Gravar_Atendimento runs. A filled id is looked up, and
    ''' Rotina_Alterar_Atendimento runs only if that row exists. Either way Gravar_Rastreamento is
    ''' called, even when no visit matched.
    ''' </summary>
    Private Sub Gravar_Atendimento()
        If TXT_ID_ATENDIMENTO.Text = "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from atendimento order by id_atendimento", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveLast()
                TXT_ID_ATENDIMENTO.Text = TB.Fields.Item("id_atendimento").Value + 1
                TXT_ID_ATENDIMENTO.Text = TXT_ID_ATENDIMENTO.Text.PadLeft(6, "0")
            Else
                TXT_ID_ATENDIMENTO.Text = "000001"
            End If

            ' Criar_Pasta must follow the numbering because folder names embed the visit id. TB is
            ' still open on atendimento while Rotina_Gravar_Atendimento runs and is closed only
            ' after it returns.
            Call Criar_Pasta()
            Call Rotina_Gravar_Atendimento()

            TB.Close()
            Call Gravar_Rastreamento()


        Else
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from atendimento where id_atendimento = ?", TXT_ID_ATENDIMENTO.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                Call Rotina_Alterar_Atendimento()
            End If

            TB.Close()

            Call Gravar_Rastreamento()

        End If


        ' Both search globals are taken from TXT_ID_ATENDIMENTO before Limpar_Form. The PDF path
        ' uses the local C: drive when vServidor is "localhost", and a share named after the
        ' server otherwise. For example, server SRV gives
        ' \\SRV\renvavo\clientes\000042\ficha_atendimento.pdf.
        vPesquisa0 = TXT_ID_ATENDIMENTO.Text
        If vServidor = "localhost" Then
            vPesquisa1 = "c:\renvavo\clientes\" & TXT_ID_ATENDIMENTO.Text & "\ficha_atendimento.pdf"
        Else
            vPesquisa1 = "\\" & vServidor & "\renvavo\clientes\" & TXT_ID_ATENDIMENTO.Text & "\ficha_atendimento.pdf"
        End If

        Limpar_Form()
        TXT_ID_ATENDIMENTO.Focus()
        frm_cad_atendimento_mostra.MdiParent = frm_menu
        frm_cad_atendimento_mostra.Show()
    End Sub
    ''' <summary>
    ''' Folder name is the visit id followed directly by the company id, with no separator. For
    ''' example, 000042 and 3 give c:\RenvaVo\Clientes\0000423. Windows paths ignore case, so
    ''' RenvaVo and Renvavo are the same folder.
    ''' </summary>
    Private Sub Criar_Pasta()

        ' A failing CreateDirectory call is skipped and the next one still runs. CreateDirectory
        ' also creates missing parent folders and does nothing if the folder already exists. Every
        ' folder goes on the local C: drive, whatever vServidor holds.
        On Error Resume Next

        My.Computer.FileSystem.CreateDirectory("c:\RenvaVo\Clientes\" & TXT_ID_ATENDIMENTO.Text & frm_menu.TXT_ID_EMPRESA.Text)
        My.Computer.FileSystem.CreateDirectory("c:\Renvavo\Clientes\" & TXT_ID_ATENDIMENTO.Text & frm_menu.TXT_ID_EMPRESA.Text & "\Nota Entrada")
        My.Computer.FileSystem.CreateDirectory("c:\Renvavo\Clientes\" & TXT_ID_ATENDIMENTO.Text & frm_menu.TXT_ID_EMPRESA.Text & "\XML PROMOB")
        My.Computer.FileSystem.CreateDirectory("c:\Renvavo\Clientes\" & TXT_ID_ATENDIMENTO.Text & frm_menu.TXT_ID_EMPRESA.Text & "\IMAGENS")

    End Sub
    ''' <summary>
    ''' The lookup keys on both the visit id and the company id from frm_menu. When a row exists,
    ''' the update assigns id_atendimento its current value, so the row's data stays as it was.
    ''' Otherwise a row is inserted carrying only id_atendimento.
    ''' </summary>
    Private Sub Gravar_Rastreamento()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from rastreio_atendimento where id_atendimento = ? and id_empresa = ?", TXT_ID_ATENDIMENTO.Text, frm_menu.TXT_ID_EMPRESA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            sql = "update rastreio_atendimento set id_atendimento = ? where id_atendimento = ? and id_empresa = ?"
            Criar_Comando(sql, TXT_ID_ATENDIMENTO.Text, TXT_ID_ATENDIMENTO.Text, frm_menu.TXT_ID_EMPRESA.Text).Execute()
        Else
            sql = "insert into rastreio_atendimento (id_atendimento) value (?)"
            Criar_Comando(sql, TXT_ID_ATENDIMENTO.Text).Execute()
        End If

    End Sub

    ''' <summary>
    ''' Builds a text Command on the shared Conexao without running it, with one positional
    ''' parameter per value in the order passed. Callers either Execute it or pass it to
    ''' Recordset.Open. Each value is sent as Unicode text through CStr, so numbers and dates must
    ''' already be formatted by the caller. For example, a call with "000042" and "3" appends two
    ''' parameters.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        cmd.CommandText = texto
        For Each valor As Object In valores
            Dim texto_valor As String = CStr(valor)
            ' A Nothing result becomes an empty string, so Length below can be read.
            If texto_valor Is Nothing Then texto_valor = ""
            ' Size is the text length but at least 1, so an empty string still gets a non-zero
            ' size: "000042" gets 6 and "" gets 1.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, texto_valor.Length), texto_valor))
        Next
        Return cmd
    End Function


End Class
