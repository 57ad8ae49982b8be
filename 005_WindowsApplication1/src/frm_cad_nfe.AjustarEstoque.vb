' Handles parts of the outgoing invoice form: filling payment-term fields from the database,
' computing a Simples ICMS value, moving sold quantities between two stock columns, and inserting
' the invoice header row. Every query runs on the shared Conexao connection, and each SQL string
' is built by concatenation with Texto_Sql escaping the typed text. The shared recordset TB is
' reused by both the payment-term lookup and the stock adjustment, so one method must close it
' before the other opens it. The sql field is likewise overwritten by each method that builds a
' statement.
Imports ADODB

Partial Public Class frm_cad_nfe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Escapes text for a single-quoted SQL literal by doubling backslashes and then apostrophes,
    ''' so "D'Ávila\1" becomes "D''Ávila\\1".
    ''' </summary>
    Private Function Texto_Sql(ByVal Valor As String) As String
        Return Replace(Replace(Valor, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Looks up the payment term whose description exactly matches the combo text and copies its
    ''' details into the form when the combo loses focus.
    ''' </summary>
    Private Sub cmb_cond_pgto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_cond_pgto.LostFocus
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from condicao_pagamento where descricao_cp = '" & Texto_Sql(cmb_cond_pgto.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' RecordCount is meaningful here because of the client-side cursor. If several rows share
        ' the description, only the first one is used.
        If TB.RecordCount > 0 Then
            txt_cond_pgto.Text = TB.Fields("id_cp").Value
            txt_quantidade_parcelas.Text = TB.Fields("quantidade_parcela_cp").Value
            txt_acrescimo.Text = TB.Fields("acrescimo_cp").Value
            txt_primeira_parcela.Text = TB.Fields("primeira_parcela_cp").Value
            txt_intervalo.Text = TB.Fields("intervalo_cp").Value
            ' The installment count fills two fields from the same column.
            txt_qtde_vezes.Text = TB.Fields("quantidade_parcela_cp").Value
        Else
            ' An empty or unknown description clears the previous term details from the fields.
            txt_cond_pgto.Text = ""
            txt_quantidade_parcelas.Text = ""
            txt_acrescimo.Text = ""
            txt_primeira_parcela.Text = ""
            txt_intervalo.Text = ""
            txt_qtde_vezes.Text = ""
            MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
        End If
        ' TB is closed on both branches, so other methods can reuse the shared recordset.
        TB.Close()

    End Sub
    ''' <summary>
    ''' Acts only for Simples taxpayers, the listed CFOP codes and an 11-character client document.
    ''' For example, a total of 1000 at a 2.5 rate gives vValor_Icms_Simples = 25. In every other
    ''' case the value is left unchanged.
    ''' </summary>
    Private Sub Preencher_Observacao()
        If vOptante_Simples = "Sim" Then
            If cmb_cfop.Text = "5.101" Or cmb_cfop.Text = "6.101" Or cmb_cfop.Text = "5.102" Or cmb_cfop.Text = "6.102" Or cmb_cfop.Text = "5.124" Or cmb_cfop.Text = "5.401" Then
                If Len(txt_cnpj_dados_cliente.Text) = 11 Then
                    ' CDbl raises an error if the total field is empty or not numeric under the
                    ' current culture.
                    vValor_Icms_Simples = CDbl(txt_vlr_total_nf.Text) * vAliquota_Simples / 100
                Else

                End If

            End If
        End If

    End Sub
    ''' <summary>
    ''' Runs only when a sale is linked and no item is linked. It selects every venda_a row for this
    ''' client and company whose numero_nf is still '000000000', not only the sale in txt_id_venda.
    ''' </summary>
    Private Sub Ajustar_Estoque()
        If txt_id_venda.Text <> "" And txt_id_item.Text = "" Then
            vQtde_Itens = 1
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The outer loop walks these pending sales while TBPesq, inside it, walks each sale's
            ' items.
            TB.Open("Select * from venda_a where id_cliente = '" & Texto_Sql(txt_cliente_codigo.Text) & "' and numero_nf = '000000000' and id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF
                    TBPesq = New ADODB.Recordset
                    TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    ' The sale id comes straight from the venda_a row rather than from the form.
                    TBPesq.Open("Select * from venda_b where id_venda = '" & TB.Fields("id_venda").Value & "' and id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBPesq.RecordCount > 0 Then
                        TBPesq.MoveFirst()
                        Do While Not TBPesq.EOF
                            ' Each item moves its quantity from estoque_a to estoque_b. For a
                            ' quantity of 2,5, CDbl/CStr gives "2,5" under a comma-decimal
                            ' culture, and the Replace turns it into "2.5". As a result estoque_a
                            ' drops by 2.5 and estoque_b rises by 2.5.
                            sql = "update produto set estoque_a = estoque_a - '" & Replace(CStr(CDbl(TBPesq.Fields("quantidade").Value)), ",", ".") & "', estoque_b = estoque_b + '" & Replace(CStr(CDbl(TBPesq.Fields("quantidade").Value)), ",", ".") & "' where id_produto = " & TBPesq.Fields("codigo_produto").Value
                            ' Each item is updated by its own statement. If one fails, the error
                            ' propagates, and the updates already made stay applied.
                            Conexao.Execute(sql)
                            TBPesq.MoveNext()
                        Loop
                    End If
                    ' TBPesq is closed before moving on, because the next pending sale opens a new
                    ' one.
                    TBPesq.Close()
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
        End If
    End Sub
    ''' <summary>
    ''' The column list and the values list are matched by position, so add or remove columns in
    ''' both at once. All three dates come from dt_emissao in yyyy/MM/dd form. Money fields and
    ''' weights have their decimal comma replaced with a period. Quantity is sent as typed. numero
    ''' is always '000', observacao_adicional is a single space and nota_impressa is 'Nao'.
    ''' </summary>
    Private Sub Lancar_Bd_NF_Saida_A()
        ' inserindo registro
        sql = "insert into nf_saida_a(data_lancamento,cfop,codigo_cliente,razao_social,numero_nf,data_emissao,data_saida,base_calculo_icms,valor_icms, base_calculo_icms_subst,valor_icms_subst,valor_frete,valor_seguro,outras_despesas,valor_total_ipi,valor_total_produtos,valor_total_nota, codigo_transportadora,razao_social_transportadora,frete_por_conta,placa_veiculo,uf_veiculo,cnpj,endereco,numero,complemento,municipio, uf,inscricao,quantidade,especie,marca,numero_carga,peso_bruto,peso_liquido,codigo_fp,descricao_fp,codigo_cp,descricao_cp,cnpj_cliente,endereco_cliente, numero_cliente,bairro_cliente,cep_cliente,municipio_cliente,fone_fax_cliente,uf_cliente,inscricao_cliente,observacao,observacao_adicional,nota_impressa, codigo_municipio,id_venda,id_item_ambiente,id_empresa,chave_acesso,nf_entrada_saida) values ('" & Format(dt_emissao.Value, "yyyy/MM/dd") & "','" & Texto_Sql(txt_cfop.Text) & "','" & Texto_Sql(txt_cliente_codigo.Text) & "', '" & Texto_Sql(txt_cliente.Text) & "','" & Texto_Sql(txt_nr_nfe.Text) & "', '" & Format(dt_emissao.Value, "yyyy/MM/dd") & "','" & Format(dt_emissao.Value, "yyyy/MM/dd") & "','" & Texto_Sql(Replace(txt_base_calc_icms.Text, ",", ".")) & "', '" & Texto_Sql(Replace(txt_vlr_icms.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_base_calc_icms_subst.Text, ",", ".")) & "', '" & Texto_Sql(Replace(txt_vlr_icms_subst.Text, ",", ".")) & "', '" & Texto_Sql(Replace(txt_frete.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_vlr_seguro.Text, ",", ".")) & "', '" & Texto_Sql(Replace(txt_outras_desp.Text, ",", ".")) & "', '" & Texto_Sql(Replace(txt_vlr_ipi.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_vlr_total_prod.Text, ",", ".")) & "', '" & Texto_Sql(Replace(txt_vlr_total_nf.Text, ",", ".")) & "', '" & Texto_Sql(txt_transportadora.Text) & "', '" & Texto_Sql(cmb_transportadora.Text) & "','" & Texto_Sql(cmb_frete_por_conta.Text) & "','" & Texto_Sql(txt_placa_veiculo.Text) & "', '" & Texto_Sql(cmb_uf_placa_veiculo.Text) & "', '" & Texto_Sql(txt_cnpj.Text) & "','" & Texto_Sql(txt_endereco.Text) & "','000','" & Texto_Sql(txt_complemento.Text) & "','" & Texto_Sql(txt_municipio.Text) & "','" & Texto_Sql(cmb_uf_municipio.Text) & "', '" & Texto_Sql(txt_inscricao.Text) & "','" & Texto_Sql(txt_quantidade.Text) & "','" & Texto_Sql(txt_especie.Text) & "','" & Texto_Sql(txt_marca.Text) & "','" & Texto_Sql(txt_n_carga.Text) & "','" & Texto_Sql(Replace(txt_peso_bruto.Text, ",", ".")) & "', '" & Texto_Sql(Replace(txt_peso_liquido.Text, ",", ".")) & "','" & Texto_Sql(txt_forma_pgto.Text) & "','" & Texto_Sql(cmb_forma_pgto.Text) & "','" & Texto_Sql(txt_cond_pgto.Text) & "','" & Texto_Sql(cmb_cond_pgto.Text) & "', '" & Texto_Sql(txt_cnpj_dados_cliente.Text) & "', '" & Texto_Sql(txt_endereco_dados_cliente.Text) & "', '" & Texto_Sql(txt_numero_dados_cliente.Text) & "','" & Texto_Sql(txt_bairro_dados_cliente.Text) & "','" & Texto_Sql(txt_cep_dados_cliente.Text) & "','" & Texto_Sql(txt_municipio_dados_cliente.Text) & "', '" & Texto_Sql(txt_fone_fax_dados_cliente.Text) & "', '" & Texto_Sql(txt_uf_dados_cliente.Text) & "','" & Texto_Sql(txt_inscricao_dados_cliente.Text) & "','" & Texto_Sql(cmb_obs_nota.Text) & "',' ','Nao','" & Texto_Sql(txt_cod_mun_cliente.Text) & "', '" & Texto_Sql(txt_id_venda.Text) & "', '" & Texto_Sql(txt_id_item.Text) & "','" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "','" & Texto_Sql(txt_chave.Text) & "','" & Texto_Sql(txt_nf_entrada_saida.Text) & "')"
        ' The insert runs immediately on the shared connection. Nothing here catches a failure, so
        ' any database error reaches the caller.
        Conexao.Execute(sql)

    End Sub

End Class
