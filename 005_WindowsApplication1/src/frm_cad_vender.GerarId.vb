' Writes budget lines for the sale/budget form and hands out the next budget and sale numbers.
' Gerar_Id_Orcamento and Gerar_Id_Venda each fill an empty text box from a counter on the company
' record, pad it to nine digits and write the counter back plus one. Salvar_Orcamento_B then uses
' TXT_ID_ORCAMENTO and TXT_ID_VENDA as keys when it replaces the venda_b rows with one row per
' grid product. Most text values go through Sql_Texto before being placed in SQL. The shared
' Conexao, TB, TBPesq and sql members carry the connection, recordsets and command text between
' the methods.
Partial Public Class frm_cad_vender
    Inherits System.Windows.Forms.Form

    'escapar valor para uso em comando sql
    Private Function Sql_Texto(ByVal valor As Object) As String
        ' Nothing and DBNull both become an empty string, so a missing cell or field is written as
        ' '' instead of failing in CStr.
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        ' Backslashes are doubled, then single quotes are doubled. For example, a'b\c becomes
        ' a''b\\c.
        Return Replace(Replace(CStr(valor), "\", "\\"), "'", "''")
    End Function

    'tabela de orçamentos B
    Private Sub Salvar_Orcamento_B()

        'excluir dados para gerar novo cadastro
        Conexao.Execute("delete from venda_b where id_orcamento = '" & Sql_Texto(TXT_ID_ORCAMENTO.Text) & "' and id_empresa = '" & Sql_Texto(frm_menu.TXT_ID_EMPRESA.Text) & "'")

        ' The budget's old rows were deleted just above, so this loop rebuilds the whole budget
        ' from the grid, looking up each row's product by its codigo cell.
        For x = 0 To DBG_PRODUTOS.RowCount - 1

            ' A new client-side recordset is made for each row. A client cursor gives an accurate
            ' RecordCount for the check below.
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPesq.Open("Select * from produto where id_produto = '" & Sql_Texto(DBG_PRODUTOS.Rows(x).Cells("codigo").Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' A grid row whose code matches no product is skipped, so after the delete it is no
            ' longer in venda_b.
            If TBPesq.RecordCount > 0 Then

                'inserir o produto da grid na tabela de orçamentos
                sql = "insert into venda_b(id_orcamento,codigo_barras_produto,descricao_produto,codigo_um,valor_fixo,valor_custo,margem_atacado,margem_varejo,quantidade, " _
                        & "valor_final,codigo_produto,valor_total,orc_val,id_venda,peso_unitario_bruto,peso_unitario_liquido,peso_total_bruto,peso_total_liquido, " _
                        & "id_ccusto,valor_custo_total,id_familia,id_subfamilia,id_cliente,data_venda,complemento,numero_nf,perc_comissao,id_usuario,codigo_produto_fornecedor,caminho_imagem,mercadoria_entregue,id_empresa,razao_social_empresa, " _
                        & "caminho_arquivo,nome_condominio,valor_promob,margem_promob,custo_promob,perc_icms,vlr_icms,perc_frete,vlr_frete,perc_outros,vlr_outros,vlr_vendedor,perc_indicador,vlr_indicador, " _
                        & "perc_montador,vlr_montador,perc_desconto,produto_planejado,tipo_madeira) values ('" & Sql_Texto(TXT_ID_ORCAMENTO.Text) & "', '" & Sql_Texto(TBPesq.Fields("codigo_barras").Value) & "', '" & Sql_Texto(DBG_PRODUTOS.Rows(x).Cells("nome_produto").Value) & "','" & Sql_Texto(DBG_PRODUTOS.Rows(x).Cells("um").Value) & "','" _
                        & Sql_Texto(Replace(DBG_PRODUTOS.Rows(x).Cells("vlr_venda_ajuda").Value, ",", ".")) & "','" & Sql_Texto(Replace(DBG_PRODUTOS.Rows(x).Cells("cpromob").Value, ",", ".")) & "', " _
                        & "'" & Sql_Texto(Replace(TBPesq.Fields("perc_atacado").Value, ",", ".")) & "','" & Sql_Texto(Replace(TBPesq.Fields("perc_varejo").Value, ",", ".")) & "','" & Sql_Texto(Replace(DBG_PRODUTOS.Rows(x).Cells("quantidade").Value, ",", ".")) & "', " _
                        & "'" & Sql_Texto(Replace(DBG_PRODUTOS.Rows(x).Cells("valor_unitario").Value, ",", ".")) & "','" & Sql_Texto(DBG_PRODUTOS.Rows(x).Cells("codigo").Value) & "','" & Sql_Texto(Replace(DBG_PRODUTOS.Rows(x).Cells("valor_total").Value, ",", ".")) & "','" & "orc" & "','" & Sql_Texto(TXT_ID_VENDA.Text) & "', " _
                        & "'" & Sql_Texto(Replace(TBPesq.Fields("peso_bruto").Value, ",", ".")) & "','" & Sql_Texto(Replace(TBPesq.Fields("peso_liquido").Value, ",", ".")) & "','" & Replace(DBG_PRODUTOS.Rows(x).Cells("quantidade").Value * TBPesq.Fields("peso_bruto").Value, ",", ".") & "', " _
                        & "'" & Replace(DBG_PRODUTOS.Rows(x).Cells("quantidade").Value * TBPesq.Fields("peso_liquido").Value, ",", ".") & "','" & Sql_Texto(TXT_ID_CCUSTO.Text) & "', '" & Replace(DBG_PRODUTOS.Rows(x).Cells("quantidade").Value * DBG_PRODUTOS.Rows(x).Cells("mascara").Value, ",", ".") & "', " _
                        & "'" & Sql_Texto(txt_id_familia.Text) & "','" & "" & "','" & Sql_Texto(TXT_ID_CLIENTE.Text) & "','" & Format(DT_DATA_EMISSAO.Value, "yyyy-MM-dd") & "','" & Sql_Texto(DBG_PRODUTOS.Rows(x).Cells("dados_produto").Value) & "','" & "00000NFNE" & "','" & "0.00" & "', " _
                        & "'" & Sql_Texto(TXT_ID_VENDEDOR.Text) & "','" & Sql_Texto(TBPesq.Fields("codigo_produto_fornecedor").Value) & "','" & "" & "','" & "Nao" & "','" & Sql_Texto(frm_menu.TXT_ID_EMPRESA.Text) & "','" & Sql_Texto(frm_menu.CMB_RAZAO_EMPRESA.Text) & "','" & Sql_Texto(DBG_PRODUTOS.Rows(x).Cells("caminho_xml").Value) & "', " _
                        & "'" & Sql_Texto(CMB_NOME_CONDOMINIO.Text) & "','" & Sql_Texto(Replace(DBG_PRODUTOS.Rows(x).Cells("cpromob").Value, ",", ".")) & "','" & Sql_Texto(Replace(DBG_PRODUTOS.Rows(x).Cells("mg_pb").Value, ",", ".")) & "','" & Sql_Texto(Replace(DBG_PRODUTOS.Rows(x).Cells("cpromob").Value, ",", ".")) & "', " _
                        & "'" & Sql_Texto(Replace(DBG_PRODUTOS.Rows(x).Cells("perc_icms").Value, ",", ".")) & "','" & Sql_Texto(Replace(DBG_PRODUTOS.Rows(x).Cells("vlr_icms").Value, ",", ".")) & "','" & Sql_Texto(Replace(DBG_PRODUTOS.Rows(x).Cells("perc_frete").Value, ",", ".")) & "','" & Sql_Texto(Replace(DBG_PRODUTOS.Rows(x).Cells("vlr_frete").Value, ",", ".")) & "', " _
                        & "'" & Sql_Texto(Replace(DBG_PRODUTOS.Rows(x).Cells("perc_outros").Value, ",", ".")) & "','" & Sql_Texto(Replace(DBG_PRODUTOS.Rows(x).Cells("vlr_outros").Value, ",", ".")) & "','" & Sql_Texto(Replace(DBG_PRODUTOS.Rows(x).Cells("vlr_vendedor").Value, ",", ".")) & "','" & Sql_Texto(Replace(DBG_PRODUTOS.Rows(x).Cells("perc_indicador").Value, ",", ".")) & "', " _
                        & "'" & Sql_Texto(Replace(DBG_PRODUTOS.Rows(x).Cells("vlr_indicador").Value, ",", ".")) & "','" & Sql_Texto(Replace(DBG_PRODUTOS.Rows(x).Cells("perc_montador").Value, ",", ".")) & "', " _
                        & "'" & Sql_Texto(Replace(DBG_PRODUTOS.Rows(x).Cells("vlr_montador").Value, ",", ".")) & "','" & Sql_Texto(Replace(DBG_PRODUTOS.Rows(x).Cells("desconto").Value, ",", ".")) & "','" & Sql_Texto(TBPesq.Fields("produto_planejado").Value) & "','" & Sql_Texto(DBG_PRODUTOS.Rows(x).Cells("tipo_madeira").Value) & "')"

                ' Values are turned from decimal comma to decimal point, so 12,50 is stored as
                ' '12.50'. Weight totals are multiplied in VB before the swap: quantity 3 and
                ' peso_bruto 1,5 give 4,5, stored as '4.5'. Some columns are fixed: orc_val 'orc',
                ' numero_nf '00000NFNE', perc_comissao '0.00', mercadoria_entregue 'Nao', and
                ' id_subfamilia and caminho_imagem empty. The cpromob cell fills valor_custo,
                ' valor_promob and custo_promob.
                Conexao.Execute(sql)

            End If

            ' The recordset is closed on every pass, whether or not a product was found, before
            ' the next row opens a new one.
            TBPesq.Close()

        Next

    End Sub
    'gerar id do orçamento
    Private Sub Gerar_Id_Orcamento()

        ' Runs only while no number is set, so calling it again on the same budget keeps its
        ' number and does not advance the counter.
        If TXT_ID_ORCAMENTO.Text = "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The counter is read from the company chosen on frm_menu.
            TB.Open("Select * from empresa where id_empresa = '" & Sql_Texto(frm_menu.TXT_ID_EMPRESA.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then

                TB.MoveFirst()

                'gerar id do orçamento
                If TB.Fields("prox_orcamento").Value <> "" Then

                    ' The stored counter becomes the budget number and is padded to nine digits:
                    ' 1234 becomes 000001234. PadLeft does not cut longer values.
                    TXT_ID_ORCAMENTO.Text = TB.Fields("prox_orcamento").Value
                    TXT_ID_ORCAMENTO.Text = TXT_ID_ORCAMENTO.Text.PadLeft(9, "0")

                Else

                    ' The form is closed and the method exits before the update below, so an empty
                    ' counter is never advanced.
                    MsgBox("Verifique cadastro de empresa. Falta o número do orçamento. Não será possível continuar com o orçamento/venda.", MsgBoxStyle.Critical, "Erro.")
                    Me.Close()
                    TB.Close()
                    Exit Sub

                End If

                TB.Close()

                'gravar próximo id do orçamento
                sql = "update empresa set prox_orcamento = '" & TXT_ID_ORCAMENTO.Text + 1 & "'"
                ' The new counter comes from the padded text plus 1, which VB adds as a number. So
                ' 000001234 gives 1235, stored without leading zeros, and padding is applied again
                ' on the next read.
                Conexao.Execute(sql)
            Else
                ' No company record was found, so the form closes and no counter is written.
                MsgBox("Erro no cadastro da empresa. Falta registro.", MsgBoxStyle.Critical, "Erro.")
                Me.Close()
            End If

        End If

    End Sub
    'gerar id da venda
    Private Sub Gerar_Id_Venda()

        ' Same flow as the budget number, using prox_venda and TXT_ID_VENDA, and skipped once a
        ' sale number exists.
        If TXT_ID_VENDA.Text = "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from empresa where id_empresa = '" & Sql_Texto(frm_menu.TXT_ID_EMPRESA.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then

                TB.MoveFirst()

                'gerar id da venda
                If TB.Fields("prox_venda").Value <> "" Then

                    ' For example, prox_venda 57 gives sale number 000000057.
                    TXT_ID_VENDA.Text = TB.Fields("prox_venda").Value
                    TXT_ID_VENDA.Text = TXT_ID_VENDA.Text.PadLeft(9, "0")

                Else

                    ' The exit happens before the counter update, so prox_venda is left unchanged.
                    MsgBox("Verifique cadastro de empresa. Falta o número da venda. Não será possível continuar com o orçamento/venda.", MsgBoxStyle.Critical, "Erro.")
                    Me.Close()
                    TB.Close()
                    Exit Sub

                End If

                TB.Close()

                'gravar próximo id da venda
                sql = "update empresa set prox_venda = '" & TXT_ID_VENDA.Text + 1 & "'"
                ' The padded sale number plus 1 is written back, so 000000057 stores 58 for the
                ' next sale.
                Conexao.Execute(sql)
            Else
                ' Without a company record the form closes and no sale number is assigned.
                MsgBox("Erro no cadastro da empresa. Falta registro.", MsgBoxStyle.Critical, "Erro.")
                Me.Close()
            End If

        End If

    End Sub
End Class
