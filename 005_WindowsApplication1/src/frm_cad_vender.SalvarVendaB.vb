' Replaces the stored item rows of one quote with the rows currently in the product grid, so a
' later invoice step can read them from venda_b. Salvar_Venda_B first deletes the venda_b rows for
' the quote and company, then, for each grid row, looks up the product by its code and inserts one
' row built from grid cells, product fields and form controls. Because the delete always runs
' first, saving again replaces the items instead of adding duplicates.
Partial Public Class frm_cad_vender
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A grid row whose code matches no product is skipped without any message, so it is absent
    ''' from venda_b after the delete.
    ''' </summary>
    Private Sub Salvar_Venda_B()
        'APAGA OS PROHDUTOS JA RELATIVO BUSCA OS PRODUTOS DO ORCAMENTO
        Criar_Comando("delete from venda_b where id_orcamento = ? and id_empresa = ?", TXT_ID_ORCAMENTO.Text, frm_menu.TXT_ID_EMPRESA.Text).Execute()
        'SALVA AGORA OS PRODUTOS NA TABELA VENDA_B PARA QUE NA HORA DA NOTA ELE POSSA USAR
        For iv As Integer = 0 To DBG_PRODUTOS.RowCount - 1
            ' TBPesq is a shared field, so each pass replaces the previous product lookup.
            TBPesq = New ADODB.Recordset
            ' The RecordCount test below depends on a client-side cursor; a server-side cursor can
            ' report -1 and every row would be skipped.
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPesq.Open(Criar_Comando("Select * from produto where id_produto = ?", DBG_PRODUTOS.Rows(iv).Cells("codigo").Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                ' If several products share the code, only the first one is used.
                TBPesq.MoveFirst()
                ' The order of the "?" placeholders must match the argument order of Criar_Comando
                ' below. Fixed literals set orc_val to 'ven', an empty id_subfamilia and supplier
                ' order number, and 'Nao' for delivery, purchase and purchase-authorised flags.
                sql = "insert into venda_b(id_orcamento,codigo_barras_produto,descricao_produto,codigo_um,valor_fixo,margem_atacado,margem_varejo,quantidade," & _
                        " valor_final,codigo_produto,valor_total,orc_val,id_venda,peso_unitario_bruto,peso_unitario_liquido,peso_total_bruto,peso_total_liquido," & _
                        " id_ccusto,valor_custo_total,id_familia,id_subfamilia,id_cliente,data_venda,complemento,numero_nf,perc_comissao,id_usuario," & _
                        "codigo_produto_fornecedor,caminho_imagem,mercadoria_entregue,id_empresa,razao_social_empresa, caminho_arquivo,nome_condominio,valor_promob," & _
                        "margem_promob,custo_promob,perc_icms,vlr_icms,perc_frete,vlr_frete,perc_outros,vlr_outros,vlr_vendedor,perc_indicador,vlr_indicador," & _
                        "perc_montador,vlr_montador,perc_desconto,valor_revisado, produto_comprado,produto_planejado,numero_pedido_fornecedor,numero_nf_fornecedor," & _
                        "autorizado_compra,servico_terminado,volume_fornecedor,tipo_madeira,valor_deflacionado_montagem ) values (?, ?, ?,?,?, ?,?,?, ?,?,?,'ven',?," & _
                        " ?,?,?, ?,?, ?, ?,'',?,?,?,'00000NFNE','0.00', ?,?,'','Nao',?,?,?, ?,?,?,?, ?,?,?,?, ?,?,?,?, ?,?,?,?, '0', 'Nao', ?,'','','Nao','Nao', '0'," & _
                        "?,?)"
                ' Commas are replaced by dots so decimal-comma values reach SQL with a dot, e.g.
                ' "12,50" becomes "12.50". Total weights are quantity times unit weight, e.g. 3 ×
                ' 2,5 gives "7.5", and valor_custo_total is quantity times the mascara cell. The
                ' description gets " em madeira " and the wood type appended, e.g. "Mesa em
                ' madeira Cedro". id_familia comes from grid cell 25 by index.
                Criar_Comando(sql, TXT_ID_ORCAMENTO.Text, TBPesq.Fields("codigo_barras").Value, _
                        DBG_PRODUTOS.Rows(iv).Cells("nome_produto").Value & " em madeira " & cmb_tipo_madeira.Text, DBG_PRODUTOS.Rows(iv).Cells("um").Value, _
                        Replace(DBG_PRODUTOS.Rows(iv).Cells("vlr_venda_ajuda").Value, ",", "."), Replace(TBPesq.Fields("perc_atacado").Value, ",", "."), _
                        Replace(TBPesq.Fields("perc_varejo").Value, ",", "."), Replace(DBG_PRODUTOS.Rows(iv).Cells("quantidade").Value, ",", "."), _
                        Replace(DBG_PRODUTOS.Rows(iv).Cells("valor_unitario").Value, ",", "."), DBG_PRODUTOS.Rows(iv).Cells("codigo").Value, _
                        Replace(DBG_PRODUTOS.Rows(iv).Cells("valor_total").Value, ",", "."), TXT_ID_VENDA.Text, Replace(TBPesq.Fields("peso_bruto").Value, ",", "."), _
                        Replace(TBPesq.Fields("peso_liquido").Value, ",", "."), _
                        Replace(CDbl(DBG_PRODUTOS.Rows(iv).Cells("quantidade").Value) * CDbl(TBPesq.Fields("peso_bruto").Value), ",", "."), _
                        Replace(CDbl(DBG_PRODUTOS.Rows(iv).Cells("quantidade").Value) * CDbl(TBPesq.Fields("peso_liquido").Value), ",", "."), TXT_ID_CCUSTO.Text, _
                        Replace(CDbl(DBG_PRODUTOS.Rows(iv).Cells("quantidade").Value) * CDbl(DBG_PRODUTOS.Rows(iv).Cells("mascara").Value), ",", "."), _
                        DBG_PRODUTOS.Rows(iv).Cells(25).Value, TXT_ID_CLIENTE.Text, Format(DT_DATA_EMISSAO.Value, "yyyy-MM-dd"), _
                        DBG_PRODUTOS.Rows(iv).Cells("dados_produto").Value, TXT_ID_VENDEDOR.Text, TBPesq.Fields("codigo_produto_fornecedor").Value, _
                        frm_menu.TXT_ID_EMPRESA.Text, frm_menu.CMB_RAZAO_EMPRESA.Text, DBG_PRODUTOS.Rows(iv).Cells("caminho_xml").Value, CMB_NOME_CONDOMINIO.Text, _
                        Replace(DBG_PRODUTOS.Rows(iv).Cells("cpromob").Value, ",", "."), Replace(DBG_PRODUTOS.Rows(iv).Cells("mg_pb").Value, ",", "."), _
                        Replace(DBG_PRODUTOS.Rows(iv).Cells("cpromob").Value, ",", "."), Replace(DBG_PRODUTOS.Rows(iv).Cells("perc_icms").Value, ",", "."), _
                        Replace(DBG_PRODUTOS.Rows(iv).Cells("vlr_icms").Value, ",", "."), Replace(DBG_PRODUTOS.Rows(iv).Cells("perc_frete").Value, ",", "."), _
                        Replace(DBG_PRODUTOS.Rows(iv).Cells("vlr_frete").Value, ",", "."), Replace(DBG_PRODUTOS.Rows(iv).Cells("perc_outros").Value, ",", "."), _
                        Replace(DBG_PRODUTOS.Rows(iv).Cells("vlr_outros").Value, ",", "."), Replace(DBG_PRODUTOS.Rows(iv).Cells("vlr_vendedor").Value, ",", "."), _
                        Replace(DBG_PRODUTOS.Rows(iv).Cells("perc_indicador").Value, ",", "."), Replace(DBG_PRODUTOS.Rows(iv).Cells("vlr_indicador").Value, ",", "."), _
                        Replace(DBG_PRODUTOS.Rows(iv).Cells("perc_montador").Value, ",", "."), Replace(DBG_PRODUTOS.Rows(iv).Cells("vlr_montador").Value, ",", "."), _
                        Replace(DBG_PRODUTOS.Rows(iv).Cells("desconto").Value, ",", "."), TBPesq.Fields("produto_planejado").Value, cmb_tipo_madeira.Text, _
                        Replace(DBG_PRODUTOS.Rows(iv).Cells("vlr_montador").Value, ",", ".")).Execute()
            End If
        Next
    End Sub

End Class
