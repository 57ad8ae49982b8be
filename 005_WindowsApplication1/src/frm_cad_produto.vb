' Looks up a product by the code typed into the code box and fills the form's controls from that
' product's row. When the code box loses focus, the handler pads the code, opens a recordset for
' the matching row and passes control to Atualizar_Form, which copies each column into its
' control. For unit, family, subfamily and supplier codes, Atualizar_Form runs a second query to
' show each code's description. The handler must open TB on a row before calling Atualizar_Form
' and closes it only afterwards, because Atualizar_Form reads the current row directly. SqlTexto
' escapes every code embedded in query text.
Partial Public Class frm_cad_produto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles every backslash and every single quote so the value can sit inside a quoted SQL
    ''' literal. For example, O'Neil becomes O''Neil and a\b becomes a\\b. The backslashes are
    ''' replaced first so the quotes added by the second Replace are not altered.
    ''' </summary>
    Private Function SqlTexto(valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Copies the current row of TB into the form's controls, so TB must be open and positioned on
    ''' a row before this runs. Under On Error Resume Next, any failing line is skipped and the next
    ''' field still loads. Errors raised here therefore never reach the caller's error handler.
    ''' </summary>
    Private Sub Atualizar_Form()
        On Error Resume Next
        ' The form is cleared first, so a field that reads as empty, is Null or fails to load shows
        ' its cleared value and not the earlier product's.
        Call limpar_form()
        If TB.Fields("id_produto").Value <> "" Then txt_codigo.Text = TB.Fields("id_produto").Value
        If TB.Fields("descricao").Value <> "" Then txt_descricao.Text = TB.Fields("descricao").Value
        If TB.Fields("codigo_barras").Value <> "" Then txt_codigo_barras.Text = TB.Fields("codigo_barras").Value
        If TB.Fields("ncm").Value <> "" Then txt_ncm.Text = TB.Fields("ncm").Value
        If TB.Fields("unidade_medida").Value <> "" Then
            txt_unidade_medida.Text = TB.Fields("unidade_medida").Value
            ' The unit code is resolved to its description through a second recordset. If no row
            ' matches, the combo stays empty.
            TBPesq = New ADODB.Recordset
            ' A client-side cursor makes RecordCount return the actual number of fetched rows,
            ' which the check below relies on to tell whether the code was found.
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPesq.Open("Select * from um where id_um = '" & SqlTexto(txt_unidade_medida.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then cmb_unidade_medida.Text = TBPesq.Fields("descricao_um").Value
            TBPesq.Close()
        End If
        If TB.Fields("produto_ativo").Value <> "" Then cmb_produto_ativo.Text = TB.Fields("produto_ativo").Value
        If TB.Fields("familia").Value <> "" Then
            txt_familia.Text = TB.Fields("familia").Value
            ' TBPesq is replaced by a new recordset for each lookup and closed at the end of its
            ' block, so one lookup's row never carries over into the next.
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPesq.Open("Select * from familia where id_familia = '" & SqlTexto(txt_familia.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then cmb_familia.Text = TBPesq.Fields("descricao_familia").Value
            TBPesq.Close()
        End If
        If TB.Fields("sub_familia").Value <> "" Then
            txt_sub_familia.Text = TB.Fields("sub_familia").Value
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPesq.Open("Select * from subfamilia where id_subfamilia = '" & SqlTexto(txt_sub_familia.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then cmb_sub_familia.Text = TBPesq.Fields("descricao_subfamilia").Value
            TBPesq.Close()
        End If
        ' Money and percentage columns are shown with at least one integer digit and exactly two
        ' decimals. For example, 12.5 becomes 12.50, 0 becomes 0.00 and 1234.567 becomes 1234.57.
        If TB.Fields("valor_base").Value <> "" Then txt_valor_base.Text = Format(TB.Fields("valor_base").Value, "####0.00")
        If TB.Fields("desconto_a").Value <> "" Then txt_desconto_a.Text = Format(TB.Fields("desconto_a").Value, "####0.00")
        If TB.Fields("desconto_b").Value <> "" Then txt_desconto_b.Text = Format(TB.Fields("desconto_b").Value, "####0.00")
        If TB.Fields("desconto_c").Value <> "" Then txt_desconto_c.Text = Format(TB.Fields("desconto_c").Value, "####0.00")
        If TB.Fields("mais_ipi").Value <> "" Then txt_mais_ipi.Text = Format(TB.Fields("mais_ipi").Value, "####0.00")
        If TB.Fields("mais_icms").Value <> "" Then txt_mais_icms.Text = Format(TB.Fields("mais_icms").Value, "####0.00")
        If TB.Fields("mais_frete").Value <> "" Then txt_mais_frete.Text = Format(TB.Fields("mais_frete").Value, "####0.00")
        If TB.Fields("mais_outros").Value <> "" Then txt_mais_outros.Text = Format(TB.Fields("mais_outros").Value, "####0.00")
        If TB.Fields("valor_custo").Value <> "" Then txt_valor_custos.Text = Format(TB.Fields("valor_custo").Value, "####0.00")
        If TB.Fields("perc_atacado").Value <> "" Then txt_perc_atacado.Text = Format(TB.Fields("perc_atacado").Value, "####0.00")
        If TB.Fields("perc_varejo").Value <> "" Then txt_perc_varejo.Text = Format(TB.Fields("perc_varejo").Value, "####0.00")
        If TB.Fields("valor_atacado").Value <> "" Then txt_valor_atacado.Text = Format(TB.Fields("valor_atacado").Value, "####0.00")
        If TB.Fields("valor_varejo").Value <> "" Then txt_valor_varejo.Text = Format(TB.Fields("valor_varejo").Value, "####0.00")
        If TB.Fields("estoque_a").Value <> "" Then txt_estoque_a.Text = Format(TB.Fields("estoque_a").Value, "####0.00")
        If TB.Fields("estoque_b").Value <> "" Then txt_estoque_b.Text = Format(TB.Fields("estoque_b").Value, "####0.00")
        If TB.Fields("estoque_minimo").Value <> "" Then txt_estoque_minimo.Text = Format(TB.Fields("estoque_minimo").Value, "####0.00")
        If TB.Fields("estoque_maximo").Value <> "" Then txt_estoque_maximo.Text = Format(TB.Fields("estoque_maximo").Value, "####0.00")
        ' The date picker takes a Date, not text. The value is formatted as day/month/year,
        ' dropping any time part, and CDate parses that text back using the current culture's date
        ' order.
        If TB.Fields("data_cadastro").Value <> "" Then txt_data_cadastro.Value = CDate(Format(TB.Fields("data_cadastro").Value, "dd/MM/yyyy"))
        If TB.Fields("data_ultima_venda").Value <> "" Then txt_data_ultima_venda.Text = Format(TB.Fields("data_ultima_venda").Value, "dd/MM/yyyy")
        If TB.Fields("data_ultima_compra").Value <> "" Then txt_data_ultima_compra.Text = Format(TB.Fields("data_ultima_compra").Value, "dd/MM/yyyy")
        If TB.Fields("valor_ultima_compra").Value <> "" Then txt_valor_ultima_compra.Text = Format(TB.Fields("valor_ultima_compra").Value, "####0.00")
        If TB.Fields("ultimo_fornecedor").Value <> "" Then txt_ultimo_fornecedor.Text = TB.Fields("ultimo_fornecedor").Value
        If TB.Fields("ultima_qtde_comprada").Value <> "" Then txt_ultima_qtde_comprado.Text = Format(TB.Fields("ultima_qtde_comprada").Value, "####0.00")
        If TB.Fields("peso_bruto").Value <> "" Then txt_peso_bruto.Text = Format(TB.Fields("peso_bruto").Value, "####0.00")
        If TB.Fields("peso_liquido").Value <> "" Then txt_peso_liquido.Text = Format(TB.Fields("peso_liquido").Value, "####0.00")
        If TB.Fields("classificacao_ipi").Value <> "" Then txt_classificacao_ipi.Text = TB.Fields("classificacao_ipi").Value
        If TB.Fields("aliquota_ipi").Value <> "" Then txt_aliquota_ipi.Text = Format(TB.Fields("aliquota_ipi").Value, "####0.00")
        If TB.Fields("classificacao_fiscal").Value <> "" Then txt_classificacao_fiscal.Text = TB.Fields("classificacao_fiscal").Value
        If TB.Fields("sit_icms").Value <> "" Then cmb_sit_icms.Text = TB.Fields("sit_icms").Value
        If TB.Fields("aliquota_icms").Value <> "" Then txt_aliquota_icms.Text = Format(TB.Fields("aliquota_icms").Value, "####0.00")
        If TB.Fields("iva").Value <> "" Then txt_iva.Text = Format(TB.Fields("iva").Value, "####0.00")
        If TB.Fields("red_icms").Value <> "" Then txt_red_icms.Text = Format(TB.Fields("red_icms").Value, "####0.00")
        If TB.Fields("fornecedor").Value <> "" Then
            txt_fornecedor.Text = TB.Fields("fornecedor").Value
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPesq.Open("Select * from fornecedor where id_fornecedor = '" & SqlTexto(txt_fornecedor.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then cmb_fornecedor.Text = TBPesq.Fields("razao_social").Value
            TBPesq.Close()
        End If
        If TB.Fields("localizacao").Value <> "" Then txt_localizacao.Text = TB.Fields("localizacao").Value
        If TB.Fields("caracteristica").Value <> "" Then txt_caracteristica.Text = TB.Fields("caracteristica").Value
        If TB.Fields("comissao").Value <> "" Then txt_comissao.Text = Format(TB.Fields("comissao").Value, "####0.00")
        ' The shorter pattern gives the same output as the one above, for example 3 becomes 3.00.
        If TB.Fields("comissao_marceneiro").Value <> "" Then txt_comissao_marceneiro.Text = Format(TB.Fields("comissao_marceneiro").Value, "#0.00")
        If TB.Fields("codigo_produto_fornecedor").Value <> "" Then txt_codigo_produto_fornecedor.Text = TB.Fields("codigo_produto_fornecedor").Value
        If TB.Fields("id_ccusto").Value <> "" Then txt_ccusto.Text = TB.Fields("id_ccusto").Value
        If TB.Fields("descricao_ccusto").Value <> "" Then cmb_ccusto.Text = TB.Fields("descricao_ccusto").Value
        If TB.Fields("caminho_imagem").Value <> "" Then
            txt_caminho_imagem.Text = TB.Fields("caminho_imagem").Value
            ' The previous image is held so it can be released after the new one is shown. If
            ' FromFile fails, Resume Next moves on with the old image still in the control, and
            ' the identity check below then keeps it from being disposed.
            Dim imagemAnterior As System.Drawing.Image = pct_caminho_imagem.Image
            ' The stored column holds only a file name, which is joined to a fixed folder to form
            ' the full path.
            pct_caminho_imagem.Image = System.Drawing.Image.FromFile("c:\renvavo\biblioteca_img\" & txt_caminho_imagem.Text)
            If imagemAnterior IsNot Nothing AndAlso imagemAnterior IsNot pct_caminho_imagem.Image Then imagemAnterior.Dispose()
        End If

        ' Unlike the fields above, these are copied without an empty check. A value that cannot be
        ' converted for the assignment raises an error that Resume Next skips, so the control
        ' keeps the value limpar_form gave it.
        txt_medida_01.Text = TB.Fields("medida_01").Value
        txt_medida_02.Text = TB.Fields("medida_02").Value
        cmb_produto_ref.Text = TB.Fields("descricao_produto_ref").Value
        txt_produto_ref.Text = TB.Fields("id_produto_ref").Value
        ' The reference quantity keeps four decimals, so 2.5 becomes 2.5000.
        txt_quantidade_ref.Text = Format(TB.Fields("quantidade_ref").Value, "##0.0000")
        txt_garantia.Text = TB.Fields("garantia").Value
        cmb_produto_planejado.Text = TB.Fields("produto_planejado").Value
        txt_descricao_origem_sit_icms.Text = TB.Fields("origem_sit_icms").Value
        cmb_descricao_origem_sit_icms.Text = TB.Fields("origem_sit_icms_descricao").Value
        txt_sit_ipi.Text = TB.Fields("sit_ipi").Value
        cmb_sit_ipi.Text = TB.Fields("sit_ipi_descricao").Value
        txt_sit_PIS.Text = TB.Fields("sit_pis").Value
        cmb_sit_PIS.Text = TB.Fields("sit_pis_descricao").Value
        txt_aliq_PIS.Text = Format(TB.Fields("aliquota_pis").Value, "##0.00")
        txt_sit_cofins.Text = TB.Fields("sit_COFINS").Value
        cmb_sit_cofins.Text = TB.Fields("sit_COFINS_descricao").Value
        txt_aliq_cofins.Text = Format(TB.Fields("aliquota_COFINS").Value, "##0.00")
        txt_cfop.Text = TB.Fields("id_cfop").Value
        cmb_cfop.Text = TB.Fields("descricao_cfop").Value
    End Sub

    ''' <summary>
    ''' Runs only when the code box is not empty. A code with no matching row clears the form
    ''' instead of leaving the previous product on screen.
    ''' </summary>
    Private Sub txt_codigo_LostFocus(sender As System.Object, e As System.EventArgs) Handles txt_codigo.LostFocus
        On Error GoTo Erro
        If Not txt_codigo.Text = "" Then
            ' Codes are stored six characters wide, so short entries are filled with leading
            ' zeros, for example 42 becomes 000042.
            txt_codigo.Text = txt_codigo.Text.PadLeft(6, "0"c)
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The padded code, not the raw entry, is what the query matches.
            TB.Open("Select * from produto where id_produto = '" & SqlTexto(txt_codigo.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                Atualizar_Form()
            Else
                Call limpar_form()
            End If
            ' TB is closed only after Atualizar_Form has read every field from it.
            TB.Close()
        End If
        ' Turns off the handler on the normal path so that no error after this point jumps to
        ' Erro.
        On Error GoTo 0
        ' Keeps the successful path from falling through into the error block.
        Exit Sub
Erro:
        ' Any error raised in this handler, such as a failed query, shows this message and puts
        ' focus back in the code box so the entry can be corrected.
        MsgBox("Dado inválido.", vbCritical, "Erro.")
        txt_codigo.Focus()
    End Sub

End Class
