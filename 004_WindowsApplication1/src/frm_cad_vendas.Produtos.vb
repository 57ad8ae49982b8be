' Saves, lists and totals the product lines of a quote in the venda_b table, using the class-level
' connection Conexao, the shared recordset TB and the shared sql string. Gravar_Produtos builds
' one insert from the form's text boxes, and when txt_id_interno holds a stored line it deletes
' that line after the insert, so an edit becomes a replacement. Carregar_Grid_Produtos and
' Somar_Pedido both read every line whose id_orcamento matches txt_id_orcamento, one to fill
' dbg_produto and the other to fill the total boxes and vValor_Custo. Saving is routed through
' Rotina_Salvar, which acts only when the quote or sale option is chosen.
Imports System.Data.OleDb
Imports ADODB
Partial Public Class frm_cad_vendas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles backslashes and single quotes so text can sit inside a quoted SQL literal, for
    ''' example O'Brien becomes O''Brien and a\b becomes a\\b.
    ''' </summary>
    Private Function Sql_Texto(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Returns True once the insert succeeds and False when an error reaches trata before that
    ''' point. Numeric boxes have their comma replaced by a dot, so "12,5" is stored as "12.5". The
    ''' three totals are computed as quantity times unit weight or cost, then converted the same
    ''' way; under a comma-decimal culture, 2 times "1,5" gives 3 and 3 times "0,25" gives "0.75".
    ''' </summary>
    Private Function Gravar_Produtos() As Boolean
        On Error GoTo trata
        If txt_id_interno.Text = "" Then
            sql = "insert into venda_b(id_orcamento,codigo_barras_produto,descricao_produto,codigo_um,valor_fixo,valor_custo,margem_atacado,margem_varejo,quantidade, valor_final,codigo_produto,valor_total,orc_val,id_venda,peso_unitario_bruto,peso_unitario_liquido,peso_total_bruto,peso_total_liquido, id_ccusto,valor_custo_total,id_familia,id_subfamilia,id_cliente,data_venda,complemento,numero_nf,perc_comissao,id_usuario,caminho_imagem,mercadoria_entregue) values ('" & Sql_Texto(txt_id_orcamento.Text) & "', '" & Sql_Texto(txt_codigo_barras.Text) & "', '" & Sql_Texto(cmb_produto.Text) & "','" & Sql_Texto(txt_um.Text) & "','" & Sql_Texto(Replace(txt_valor_fixo.Text, ",", ".")) & "','" & Sql_Texto(Replace(txt_valor_custo.Text, ",", ".")) & "', '" & Sql_Texto(Replace(txt_margem_atacado.Text, ",", ".")) & "','" & Sql_Texto(Replace(txt_margem_varejo.Text, ",", ".")) & "','" & Sql_Texto(Replace(txt_quantidade.Text, ",", ".")) & "', '" & Sql_Texto(Replace(txt_valor_unitario.Text, ",", ".")) & "','" & Sql_Texto(txt_id_produto.Text) & "','" & Sql_Texto(Replace(txt_valor_total_produto.Text, ",", ".")) & "','orc','" & Sql_Texto(txt_id_venda.Text) & "', '" & Sql_Texto(Replace(txt_peso_unitario_bruto.Text, ",", ".")) & "','" & Sql_Texto(Replace(txt_peso_unitario_liquido.Text, ",", ".")) & "','" & Replace((txt_quantidade.Text * txt_peso_unitario_bruto.Text), ",", ".") & "', '" & Replace((txt_quantidade.Text * txt_peso_unitario_liquido.Text), ",", ".") & "','" & Sql_Texto(txt_ccusto.Text) & "', '" & Replace((txt_quantidade.Text * txt_valor_custo.Text), ",", ".") & "', '" & Sql_Texto(txt_id_familia.Text) & "','" & Sql_Texto(txt_id_subfamilia.Text) & "','" & Sql_Texto(txt_cliente.Text) & "','" & Format(dt_data_emissao.Value, "yyyy-MM-dd") & "','" & Sql_Texto(txt_descricao_produto.Text) & "','00000NFNE','0.00', '" & Sql_Texto(txt_usuario.Text) & "','" & Sql_Texto(txt_caminho_imagem.Text) & "','Nao')"
        Else
            ' An edit inserts the line again and deletes the stored one only after that insert
            ' succeeds. Unlike the new-line insert, this insert does not write mercadoria_entregue.
            sql = "insert into venda_b(id_orcamento,codigo_barras_produto,descricao_produto,codigo_um,valor_fixo,valor_custo,margem_atacado,margem_varejo,quantidade, valor_final,codigo_produto,valor_total,orc_val,id_venda,peso_unitario_bruto,peso_unitario_liquido,peso_total_bruto,peso_total_liquido, id_ccusto,valor_custo_total,id_familia,id_subfamilia,id_cliente,data_venda,complemento,numero_nf,perc_comissao,id_usuario,caminho_imagem) values ('" & Sql_Texto(txt_id_orcamento.Text) & "', '" & Sql_Texto(txt_codigo_barras.Text) & "', '" & Sql_Texto(cmb_produto.Text) & "','" & Sql_Texto(txt_um.Text) & "','" & Sql_Texto(Replace(txt_valor_fixo.Text, ",", ".")) & "','" & Sql_Texto(Replace(txt_valor_custo.Text, ",", ".")) & "', '" & Sql_Texto(Replace(txt_margem_atacado.Text, ",", ".")) & "','" & Sql_Texto(Replace(txt_margem_varejo.Text, ",", ".")) & "','" & Sql_Texto(Replace(txt_quantidade.Text, ",", ".")) & "', '" & Sql_Texto(Replace(txt_valor_unitario.Text, ",", ".")) & "','" & Sql_Texto(txt_id_produto.Text) & "','" & Sql_Texto(Replace(txt_valor_total_produto.Text, ",", ".")) & "','orc','" & Sql_Texto(txt_id_venda.Text) & "', '" & Sql_Texto(Replace(txt_peso_unitario_bruto.Text, ",", ".")) & "','" & Sql_Texto(Replace(txt_peso_unitario_liquido.Text, ",", ".")) & "','" & Replace((txt_quantidade.Text * txt_peso_unitario_bruto.Text), ",", ".") & "', '" & Replace((txt_quantidade.Text * txt_peso_unitario_liquido.Text), ",", ".") & "','" & Sql_Texto(txt_ccusto.Text) & "', '" & Replace((txt_quantidade.Text * txt_valor_custo.Text), ",", ".") & "', '" & Sql_Texto(txt_id_familia.Text) & "','" & Sql_Texto(txt_id_subfamilia.Text) & "','" & Sql_Texto(txt_cliente.Text) & "','" & Format(dt_data_emissao.Value, "yyyy-MM-dd") & "','" & Sql_Texto(txt_descricao_produto.Text) & "','00000NFNE','0.00', '" & Sql_Texto(txt_usuario.Text) & "','" & Sql_Texto(txt_caminho_imagem.Text) & "')"
        End If

        Debug.Print(sql)

        ' Any failure here jumps to trata, so the stored line is not deleted.
        Conexao.Execute(sql)
        ' The result is set before the delete runs, so an error raised by the delete still leaves
        ' the function returning True after the messages are shown.
        Gravar_Produtos = True
        If txt_id_interno.Text <> "" Then
            ' CInt raises an error on non-numeric text, which also sends control to trata.
            Conexao.Execute("delete from venda_b where id_interno = '" & CInt(txt_id_interno.Text) & "'")
        End If
        On Error GoTo 0
        ' Leaving here keeps the success path from falling into the error messages below.
        Exit Function
trata:
        MsgBox("Houve um problema na gravação do registro.Copie a próxima tela e envie para suporte@empresa.example", MsgBoxStyle.Critical, "Erro.")
        ' Shows the full statement that failed so it can be copied.
        MsgBox(sql)
    End Function
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        grp_produto.Visible = False
    End Sub
    Private Sub bt_ver_produto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_ver_produto.Click
        grp_produto.Visible = True
        ' Brings the product panel up at a fixed spot on the form.
        grp_produto.Location = New Point(232, 118)
    End Sub
    Private Sub Carregar_Grid_Produtos()

        ' Clearing first keeps rows from a previous quote or an earlier load from staying in the
        ' grid.
        dbg_produto.Rows.Clear()

        TB = New ADODB.Recordset
        ' A client-side cursor gives RecordCount a real count, which the check below relies on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from venda_b where id_orcamento = '" & Sql_Texto(txt_id_orcamento.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' With no lines for this quote, the grid stays empty and MoveFirst is never called.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                Dim linha As New DataGridViewRow
                linha.CreateCells(dbg_produto)
                ' Cell 0 keeps id_interno, the key that the delete in Gravar_Produtos removes by.
                linha.Cells(0).Value = TB.Fields("id_interno").Value
                linha.Cells(1).Value = TB.Fields("codigo_produto").Value
                ' For example, 3.5 is shown as "3.50".
                linha.Cells(2).Value = Format(TB.Fields("quantidade").Value, "##0.00")
                linha.Cells(3).Value = TB.Fields("descricao_produto").Value
                linha.Cells(4).Value = Format(TB.Fields("valor_final").Value, "####0.00")
                linha.Cells(5).Value = Format(TB.Fields("valor_total").Value, "####0.00")
                dbg_produto.Rows.Add(linha)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    Private Sub Somar_Pedido()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The aggregate always yields a single row, so the fields are read without a loop or a
        ' count check.
        TB.Open("select sum(valor_total) as valor_total, sum(valor_custo_total) as valor_custo_total from venda_b where id_orcamento = '" & Sql_Texto(txt_id_orcamento.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        txt_sub_total.Text = Format(TB.Fields("valor_total").Value, "####0.00")
        ' Subtotal and total receive the same sum.
        txt_total.Text = Format(TB.Fields("valor_total").Value, "####0.00")
        ' Formatting before CDbl rounds the cost to two decimals, for example 10.456 becomes
        ' 10.46.
        vValor_Custo = CDbl(Format(TB.Fields("valor_custo_total").Value, "####0.00"))

        TB.Close()
    End Sub
    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub
    Private Sub Rotina_Salvar()
        ' Or evaluates both options, and either one alone leads to Rotina_Salvar_Venda; with
        ' neither checked, nothing is saved.
        If opt_orcamento.Checked = True Or opt_venda.Checked = True Then
            Rotina_Salvar_Venda()
        End If
    End Sub

End Class
