' This partial form code prepares an outgoing invoice. It splits the invoice total into
' installment rows with due dates and adds up the weights of the client's pending sales, meaning
' venda_a rows whose numero_nf is '000000000'. It also fills the carrier and payment-term boxes
' from lookups, writes the Simples Nacional note, moves stock from estoque_a to estoque_b, and
' inserts the invoice header row. The methods share the recordsets TB and TBPesq, the sql string
' and the connection Conexao, and each method overwrites them. The payment-term lookup has to run
' before Dividir_Parcelamento, because it fills the count, day-offset and interval boxes that the
' split reads.
Imports ADODB
Partial Public Class frm_cad_nfe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Backslashes are doubled first and then single quotes, so the result can sit inside a quoted
    ''' SQL literal. For example, d'agua becomes d''agua.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Rows are appended to dbg_dividir_parcelamento, and the grid is not cleared here, so a second
    ''' call adds a second set of rows. Each row holds the amount in cell 0 and the due date in cell
    ''' 1.
    ''' </summary>
    Private Sub Dividir_Parcelamento()

        ' Any error before the loop jumps to TRATA_ERRO, which just leaves the procedure without
        ' adding a row.
        On Error GoTo TRATA_ERRO

        ' An empty count is treated as zero, so a payment term that was not found still produces
        ' one row.
        If txt_qtde_vezes.Text = "" Then
            txt_qtde_vezes.Text = "0"
        End If

        ' With zero installments, one row holds the full total and today's date as the due date.
        If CDbl(txt_qtde_vezes.Text) = 0 Then
            vValor_Parcelas = txt_vlr_total_nf.Text
            vData_Vencimento = Format(Now, "dd/MM/yyyy")
            Dim r As New DataGridViewRow

            r.CreateCells(dbg_dividir_parcelamento)

            r.Cells(0).Value = Format(vValor_Parcelas, "###0.00")
            vData_Vencimento = Format(vData_Vencimento, "dd/MM/yyyy")
            r.Cells(1).Value = vData_Vencimento

            dbg_dividir_parcelamento.Rows.Add(r)


        Else
            ' The divisor comes from txt_quantidade_parcelas while the row count comes from
            ' txt_qtde_vezes; the payment-term lookup fills both from the same column. Each row is
            ' rounded on its own and the last row takes the remainder, so 1000 over 3 shows
            ' 333.33, 333.33 and 333.34.
            vValor_Parcelas = CDbl(txt_vlr_total_nf.Text) / CInt(txt_quantidade_parcelas.Text)

            ' From here on, a failing statement in the loop is skipped. The row is still added
            ' even if one of its cells could not be set.
            On Error Resume Next

            ' vContador runs from 1 up to and including the value in txt_qtde_vezes.
            vContador = 1

            While vContador <= CInt(txt_qtde_vezes.Text)

                Dim r As New DataGridViewRow

                r.CreateCells(dbg_dividir_parcelamento)

                If vContador = CInt(txt_qtde_vezes.Text) Then
                    ' When the row count differs from the divisor, the last row absorbs the
                    ' difference. For example, a total of 900 with divisor 3 and 2 rows gives
                    ' 300.00 and then 900 - 300 × 1 = 600.00.
                    r.Cells(0).Value = Format(CDbl(txt_vlr_total_nf.Text) - CDbl(Format(vValor_Parcelas, "#0.00")) * (vContador - 1), "#0.00")
                Else
                    r.Cells(0).Value = Format(vValor_Parcelas, "#0.00")
                End If

                ' dt_inicial_vencimento works as a running cursor. Each row's due date is computed
                ' from it and then written back, so the next row counts from the previous due
                ' date.
                If vContador = 1 Then

                    ' A first-installment offset of zero resets the date picker to today and uses
                    ' today as the first due date.
                    If CInt(txt_primeira_parcela.Text) = 0 Then
                        dt_inicial_vencimento.Value = Format(Now, "dd/MM/yyyy")
                        vData_Vencimento = dt_inicial_vencimento.Value
                    Else
                        vData_Vencimento = Format(dt_inicial_vencimento.Value, "dd/MM/yyyy")
                        ' Starting from picker day D with an offset of 30 and an interval of 30,
                        ' the rows fall on D+30, D+60, D+90 and so on.
                        vData_Vencimento = vData_Vencimento.AddDays(CInt(txt_primeira_parcela.Text))
                        dt_inicial_vencimento.Value = Format(vData_Vencimento, "dd/MM/yyyy")
                    End If
                Else
                    vData_Vencimento = Format(dt_inicial_vencimento.Value, "dd/MM/yyyy")
                    ' Rows after the first add txt_intervalo days to the previous row's due date.
                    vData_Vencimento = vData_Vencimento.AddDays(CInt(txt_intervalo.Text))
                    dt_inicial_vencimento.Value = Format(vData_Vencimento, "dd/MM/yyyy")
                End If

                r.Cells(1).Value = Format(vData_Vencimento, "dd/MM/yyyy")

                dbg_dividir_parcelamento.Rows.Add(r)
                vContador = vContador + 1

            End While

        End If

        Exit Sub

TRATA_ERRO:
    End Sub

    ''' <summary>
    ''' This runs only when the quantity box is empty. It sets the quantity to "0,00" and zeroes
    ''' both weight boxes. It then adds peso_total_bruto and peso_total_liquido from every venda_b
    ''' line of the client's pending sales.
    ''' </summary>
    Private Sub Preencher_Quantidade_Produto_Nota()

        If txt_quantidade.Text = "" Then
            txt_quantidade.Text = "0,00"
            txt_peso_bruto.Text = "0,00"
            txt_peso_liquido.Text = "0,00"
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from venda_a where id_cliente = '" & Texto_Sql(txt_cliente_codigo.Text) & "' and numero_nf = '000000000'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()

                While Not TB.EOF

                    ' A new venda_b recordset is opened for each pending sale and closed before
                    ' moving on to the next sale.
                    TBPesq = New ADODB.Recordset
                    TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TBPesq.Open("Select * from venda_b where id_venda = '" & TB.Fields("id_venda").Value & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBPesq.RecordCount > 0 Then
                        TBPesq.MoveFirst()

                        While Not TBPesq.EOF
                            ' The running sum is kept as text, so the box is parsed with CDbl and
                            ' written back after each line.
                            txt_peso_bruto.Text = CDbl(txt_peso_bruto.Text) + TBPesq.Fields("peso_total_bruto").Value


                            txt_peso_liquido.Text = CDbl(txt_peso_liquido.Text) + TBPesq.Fields("peso_total_liquido").Value
                            TBPesq.MoveNext()
                        End While
                    End If
                    TBPesq.Close()

                    TB.MoveNext()
                End While
            End If
            TB.Close()
        End If

    End Sub

    ''' <summary>
    ''' Both UF combos are filled with the same 27 state codes.
    ''' </summary>
    Private Sub Carregar_Estado()
        ' The bound of 26 gives 27 entries. SP is first, so it is the initial selection.
        Dim Estado(26) As String
        Estado(0) = "SP"
        Estado(1) = "AC"
        Estado(2) = "AL"
        Estado(3) = "AM"
        Estado(4) = "BA"
        Estado(5) = "CE"
        Estado(6) = "DF"
        Estado(7) = "ES"
        Estado(8) = "GO"
        Estado(9) = "MA"
        Estado(10) = "MT"
        Estado(11) = "MS"
        Estado(12) = "MG"
        Estado(13) = "PA"
        Estado(14) = "PR"
        Estado(15) = "PE"
        Estado(16) = "PI"
        Estado(17) = "RJ"
        Estado(18) = "RN"
        Estado(19) = "RS"
        Estado(20) = "RO"
        Estado(21) = "RR"
        Estado(22) = "SC"
        Estado(23) = "SE"
        Estado(24) = "TO"
        Estado(25) = "AP"
        Estado(26) = "PB"
        ' Each combo binds its own copy of the array through the form's BindingContext. They
        ' therefore keep separate current positions.
        cmb_uf_municipio.DataSource = Estado
        cmb_uf_placa_veiculo.DataSource = Estado.Clone()
    End Sub

    ''' <summary>
    ''' If the combo is empty, nothing happens. Otherwise the carrier is looked up by an exact match
    ''' on razao_social_transportadora. When there is no match, a message is shown and the carrier
    ''' boxes keep their old values.
    ''' </summary>
    Private Sub cmb_transportadora_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_transportadora.LostFocus
        If cmb_transportadora.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from transportadora where razao_social_transportadora = '" & Texto_Sql(cmb_transportadora.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then

                ' A null column becomes an empty string, so that box is cleared rather than
                ' keeping its previous value. This handler stays active for the rest of the procedure.
                On Error Resume Next
                ' Only the first matching record is read, because there is no MoveNext.
                txt_transportadora.Text = TB.Fields("id_transportadora").Value & ""
                txt_cnpj.Text = TB.Fields("cnpj_transportadora").Value & ""
                txt_inscricao.Text = TB.Fields("inscricao_transportadora").Value & ""
                txt_endereco.Text = TB.Fields("endereco_transportadora").Value & ""
                txt_municipio.Text = TB.Fields("cidade_transportadora").Value & ""
                cmb_uf_municipio.Text = TB.Fields("uf_transportadora").Value & ""
                txt_placa_veiculo.Text = TB.Fields("placa_veiculo").Value & ""
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' The lookup runs even when the combo is empty and matches descricao_cp exactly. These boxes
    ''' are the inputs Dividir_Parcelamento reads for its divisor, row count, first-installment
    ''' offset and interval.
    ''' </summary>
    Private Sub cmb_cond_pgto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_cond_pgto.LostFocus
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from condicao_pagamento where descricao_cp = '" & Texto_Sql(cmb_cond_pgto.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            txt_cond_pgto.Text = TB.Fields("id_cp").Value
            txt_quantidade_parcelas.Text = TB.Fields("quantidade_parcela_cp").Value
            txt_acrescimo.Text = TB.Fields("acrescimo_cp").Value
            txt_primeira_parcela.Text = TB.Fields("primeira_parcela_cp").Value
            txt_intervalo.Text = TB.Fields("intervalo_cp").Value
            txt_qtde_vezes.Text = TB.Fields("quantidade_parcela_cp").Value
        Else
            ' On a miss every term box is cleared. An empty txt_qtde_vezes then sends
            ' Dividir_Parcelamento down the single-row path.
            txt_cond_pgto.Text = ""
            txt_quantidade_parcelas.Text = ""
            txt_acrescimo.Text = ""
            txt_primeira_parcela.Text = ""
            txt_intervalo.Text = ""
            txt_qtde_vezes.Text = ""
            MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' The note is written only when vOptante_Simples is "Sim" and the CFOP is one of the six
    ''' listed. In every other case cmb_obs_nota keeps its current text.
    ''' </summary>
    Private Sub Preencher_Observacao()
        If vOptante_Simples = "Sim" Then
            If cmb_cfop.Text = "5.101" Or cmb_cfop.Text = "6.101" Or cmb_cfop.Text = "5.102" Or cmb_cfop.Text = "6.102" Or cmb_cfop.Text = "5.124" Or cmb_cfop.Text = "5.401" Then
                ' Only a value of exactly 14 characters gets the ICMS credit text. Any other
                ' length, including a number typed with punctuation, gets the short note.
                If Len(txt_cnpj_dados_cliente.Text) = 14 Then
                    ' The credit is the total times the rate divided by 100. For example, a total
                    ' of 1000 with a rate of 4 gives 40.00. The text in the box is converted to a
                    ' number implicitly.
                    vValor_Icms_Simples = txt_vlr_total_nf.Text * vAliquota_Simples / 100
                    cmb_obs_nota.Text = "1) Documento emitido por ME ou EPP Optante pelo Simples Nacional. Não gera crédito de IPI. 2) Permite o aproveitamento de credito de ICMS no valor de R$." & Format(vValor_Icms_Simples, "##0.00") & " "
                Else
                    cmb_obs_nota.Text = "Documento emitido por ME ou EPP Optante pelo Simples Nacional. Nao gera credito de IPI"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This runs only when a sale id is present and the item id is empty. It walks the same pending
    ''' sales as the weight totals. Each venda_b line moves its quantity out of estoque_a and into
    ''' estoque_b of the product in codigo_produto.
    ''' </summary>
    Private Sub Ajustar_Estoque()
        If txt_id_venda.Text <> "" And txt_id_item.Text = "" Then
            vQtde_Itens = 1
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from venda_a where id_cliente = '" & Texto_Sql(txt_cliente_codigo.Text) & "' and numero_nf = '000000000'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()

                While Not TB.EOF

                    TBPesq = New ADODB.Recordset
                    TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TBPesq.Open("Select * from venda_b where id_venda = '" & TB.Fields("id_venda").Value & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBPesq.RecordCount > 0 Then
                        TBPesq.MoveFirst()

                        While Not TBPesq.EOF

                            ' The quantity goes through CDbl before any comma is replaced by a
                            ' dot, so the SQL receives a dot decimal. For example, 2,5 is sent as
                            ' '2.5'. The number sits inside quotes, which leaves the conversion to
                            ' the database.
                            sql = "update produto set estoque_a = estoque_a - '" & Replace((CDbl(TBPesq.Fields("quantidade").Value)), ",", ".") & "', estoque_b = estoque_b + '" & Replace((CDbl(TBPesq.Fields("quantidade").Value)), ",", ".") & "' where id_produto = " & TBPesq.Fields("codigo_produto").Value

                            ' Each update runs as soon as it is built, so earlier lines stay
                            ' applied if a later one fails.
                            Conexao.Execute(sql)
                            TBPesq.MoveNext()
                        End While
                    End If
                    TBPesq.Close()

                    TB.MoveNext()
                End While
            End If
            TB.Close()
        End If
    End Sub

    Private Sub Lancar_Bd_NF_Saida_A()
        ' The column list and the value list must stay in the same order. Launch, issue and exit
        ' dates all take the issue date in yyyy/MM/dd. numero is fixed to '000',
        ' observacao_adicional to a space and nota_impressa to 'Nao'. Money fields and weights
        ' have commas replaced by dots.
        sql = "insert into nf_saida_a(data_lancamento,cfop,codigo_cliente,razao_social,numero_nf," & _
        "data_emissao,data_saida,base_calculo_icms,valor_icms, base_calculo_icms_subst,valor_icms_subst," & _
        "valor_frete,valor_seguro,outras_despesas,valor_total_ipi,valor_total_produtos,valor_total_nota," & _
        " codigo_transportadora,razao_social_transportadora,frete_por_conta,placa_veiculo,uf_veiculo,cnpj,endereco," & _
        "numero,complemento,municipio, uf,inscricao,quantidade,especie,marca,numero_carga,peso_bruto,peso_liquido," & _
        "codigo_fp,descricao_fp,codigo_cp,descricao_cp,cnpj_cliente,endereco_cliente, numero_cliente,bairro_cliente," & _
        "cep_cliente,municipio_cliente,fone_fax_cliente,uf_cliente,inscricao_cliente,observacao,observacao_adicional," & _
        "nota_impressa, codigo_municipio,id_venda,id_item_ambiente) values ('" & Format(dt_emissao.Value, "yyyy/MM/dd") & "','" & _
        Texto_Sql(txt_cfop.Text) & "','" & Texto_Sql(txt_cliente_codigo.Text) & "', '" & Texto_Sql(txt_cliente.Text) & "','" & Texto_Sql(txt_nr_nfe.Text) & "', '" & _
        Format(dt_emissao.Value, "yyyy/MM/dd") & "','" & Format(dt_emissao.Value, "yyyy/MM/dd") & "','" & Texto_Sql(Replace(txt_base_calc_icms.Text, ",", ".")) & _
        "', '" & Texto_Sql(Replace(txt_vlr_icms.Text, ",", ".")) & _
        "','" & Texto_Sql(Replace(txt_base_calc_icms_subst.Text, ",", ".")) & "', '" & Texto_Sql(Replace(txt_vlr_icms_subst.Text, ",", ".")) & _
        "', '" & Texto_Sql(Replace(txt_frete.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_vlr_seguro.Text, ",", ".")) & _
        "', '" & Texto_Sql(Replace(txt_outras_desp.Text, ",", ".")) & "', '" & Texto_Sql(Replace(txt_vlr_ipi.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_vlr_total_prod.Text, ",", ".")) & _
        "', '" & Texto_Sql(Replace(txt_vlr_total_nf.Text, ",", ".")) & "', '" & Texto_Sql(txt_transportadora.Text) & "', '" & Texto_Sql(cmb_transportadora.Text) & "','" & Texto_Sql(cmb_frete_por_conta.Text) & "','" & _
        Texto_Sql(txt_placa_veiculo.Text) & "', '" & Texto_Sql(cmb_uf_placa_veiculo.Text) & "', '" & Texto_Sql(txt_cnpj.Text) & "','" & Texto_Sql(txt_endereco.Text) & _
        "','000','" & Texto_Sql(txt_complemento.Text) & "','" & Texto_Sql(txt_municipio.Text) & "','" & Texto_Sql(cmb_uf_municipio.Text) & "', '" & _
        Texto_Sql(txt_inscricao.Text) & "','" & Texto_Sql(txt_quantidade.Text) & "','" & Texto_Sql(txt_especie.Text) & "','" & Texto_Sql(txt_marca.Text) & _
        "','" & Texto_Sql(txt_n_carga.Text) & "','" & Texto_Sql(Replace(txt_peso_bruto.Text, ",", ".")) & "', '" & Texto_Sql(Replace(txt_peso_liquido.Text, ",", ".")) & _
        "','" & Texto_Sql(txt_forma_pgto.Text) & "','" & Texto_Sql(cmb_forma_pgto.Text) & "','" & Texto_Sql(txt_cond_pgto.Text) & _
        "','" & Texto_Sql(cmb_cond_pgto.Text) & "', '" & Texto_Sql(txt_cnpj_dados_cliente.Text) & "', '" & Texto_Sql(txt_endereco_dados_cliente.Text) & "', '" & _
        Texto_Sql(txt_numero_dados_cliente.Text) & "','" & Texto_Sql(txt_bairro_dados_cliente.Text) & "','" & Texto_Sql(txt_cep_dados_cliente.Text) & _
        "','" & Texto_Sql(txt_municipio_dados_cliente.Text) & "', '" & Texto_Sql(txt_fone_fax_dados_cliente.Text) & "', '" & Texto_Sql(txt_uf_dados_cliente.Text) & _
        "','" & Texto_Sql(txt_inscricao_dados_cliente.Text) & "','" & Texto_Sql(cmb_obs_nota.Text) & "',' ','Nao','" & _
        Texto_Sql(txt_cod_mun_cliente.Text) & "', '" & Texto_Sql(txt_id_venda.Text) & "', '" & Texto_Sql(txt_id_item.Text) & "')"

        ' There is no error handler in this procedure, so a failed insert raises the error to the
        ' caller.
        Conexao.Execute(sql)
    End Sub

End Class
