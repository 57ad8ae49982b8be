' Loads a product into this form when its code field loses focus. The LostFocus handler zero-pads
' the code and runs a one-parameter query into the shared recordset TB through Abrir_Consulta. If
' a row comes back, Atualizar_Form copies it into the controls; otherwise the form is cleared.
' Atualizar_Form formats numbers and dates, reads unit, family, subfamily and supplier
' descriptions through the shared TBPesq recordset, and loads the product image. TB must be open
' on a row before Atualizar_Form runs, and the handler closes TB only after the form has been
' filled.
Imports Crystal_Reports
Imports System.Data.OleDb
Partial Public Class frm_cad_produto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs sql over the shared Conexao, binding valor to the query's single "?" placeholder as an
    ''' input varchar of up to 255 characters, and opens the result into the recordset the caller
    ''' passes in. Every caller sets CursorLocation to adUseClient before calling, so the cursor is
    ''' client-side and RecordCount returns a real row count that the callers test.
    ''' </summary>
    Private Sub Abrir_Consulta(ByVal RS As ADODB.Recordset, ByVal sql As String, ByVal valor As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        ' Placeholders are bound by position, so the name "valor" has no effect and each query
        ' must contain exactly one "?".
        cmd.Parameters.Append(cmd.CreateParameter("valor", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, valor))
        RS.Open(cmd, System.Type.Missing, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub

    ''' <summary>
    ''' Fills the controls from the current row of TB, which the caller must have opened and
    ''' positioned. On Error Resume Next makes any failing line skip to the next one, so a bad
    ''' column or failed lookup costs only that one field.
    ''' </summary>
    Private Sub Atualizar_Form()
        On Error Resume Next
        ' The form is cleared first, so a field that is empty, Null or fails to load shows its
        ' cleared value and not the earlier product's.
        Call limpar_form()

        ' A field with an empty value leaves its control as limpar_form left it.
        If TB.Fields("id_produto").Value <> "" Then txt_codigo.Text = TB.Fields("id_produto").Value
        If TB.Fields("descricao").Value <> "" Then txt_descricao.Text = TB.Fields("descricao").Value
        If TB.Fields("codigo_barras").Value <> "" Then txt_codigo_barras.Text = TB.Fields("codigo_barras").Value
        If TB.Fields("ncm").Value <> "" Then txt_ncm.Text = TB.Fields("ncm").Value
        If TB.Fields("unidade_medida").Value <> "" Then
            txt_unidade_medida.Text = TB.Fields("unidade_medida").Value
            ' A new client-side recordset is made for each lookup and closed right after it, so
            ' each id lookup starts with its own fresh result.
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Shows the unit's description next to its id. If no row matches, the combo stays
            ' empty.
            Call Abrir_Consulta(TBPesq, "Select * from um where id_um = ?", txt_unidade_medida.Text)
            If TBPesq.RecordCount > 0 Then cmb_unidade_medida.Text = TBPesq.Fields("descricao_um").Value
            TBPesq.Close()

        End If
        ' The stored value goes straight into the combo's Text; no lookup is made for it.
        If TB.Fields("produto_ativo").Value <> "" Then cmb_produto_ativo.Text = TB.Fields("produto_ativo").Value
        If TB.Fields("familia").Value <> "" Then
            txt_familia.Text = TB.Fields("familia").Value
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Call Abrir_Consulta(TBPesq, "Select * from familia where id_familia = ?", txt_familia.Text)
            If TBPesq.RecordCount > 0 Then cmb_familia.Text = TBPesq.Fields("descricao_familia").Value
            TBPesq.Close()

        End If
        If TB.Fields("sub_familia").Value <> "" Then
            txt_sub_familia.Text = TB.Fields("sub_familia").Value
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Call Abrir_Consulta(TBPesq, "Select * from subfamilia where id_subfamilia = ?", txt_sub_familia.Text)
            If TBPesq.RecordCount > 0 Then cmb_sub_familia.Text = TBPesq.Fields("descricao_subfamilia").Value
            TBPesq.Close()
        End If
        ' "####0.00" gives two decimals, at least one integer digit and no thousands separator.
        ' For example, 1234.5 becomes "1234.50" and 0.5 becomes "0.50", with the decimal mark of
        ' the current culture.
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
        ' This line sets the control's Value rather than its Text, so the "dd/MM/yyyy" string is
        ' converted back to the control's value type.
        If TB.Fields("data_cadastro").Value <> "" Then txt_data_cadastro.Value = Format(TB.Fields("data_cadastro").Value, "dd/MM/yyyy")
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
        ' The ICMS situation code is written to the combo as stored, with no description lookup.
        If TB.Fields("sit_icms").Value <> "" Then cmb_sit_icms.Text = TB.Fields("sit_icms").Value
        If TB.Fields("aliquota_icms").Value <> "" Then txt_aliquota_icms.Text = Format((TB.Fields("aliquota_icms").Value), "####0.00")
        If TB.Fields("iva").Value <> "" Then txt_iva.Text = Format((TB.Fields("iva").Value), "####0.00")
        If TB.Fields("red_icms").Value <> "" Then txt_red_icms.Text = Format(TB.Fields("red_icms").Value, "####0.00")
        If TB.Fields("fornecedor").Value <> "" Then
            txt_fornecedor.Text = TB.Fields("fornecedor").Value
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Call Abrir_Consulta(TBPesq, "Select * from fornecedor where id_fornecedor = ?", txt_fornecedor.Text)
            If TBPesq.RecordCount > 0 Then cmb_fornecedor.Text = TBPesq.Fields("razao_social").Value
            TBPesq.Close()
        End If
        If TB.Fields("localizacao").Value <> "" Then txt_localizacao.Text = TB.Fields("localizacao").Value
        If TB.Fields("caracteristica").Value <> "" Then txt_caracteristica.Text = TB.Fields("caracteristica").Value
        If TB.Fields("comissao").Value <> "" Then txt_comissao.Text = Format(TB.Fields("comissao").Value, "####0.00")
        If TB.Fields("comissao_marceneiro").Value <> "" Then txt_comissao_marceneiro.Text = Format(TB.Fields("comissao_marceneiro").Value, "#0.00")
        If TB.Fields("codigo_produto_fornecedor").Value <> "" Then txt_codigo_produto_fornecedor.Text = TB.Fields("codigo_produto_fornecedor").Value
        ' The cost-centre description is read from the same product row, not from a separate
        ' lookup.
        If TB.Fields("id_ccusto").Value <> "" Then txt_ccusto.Text = TB.Fields("id_ccusto").Value
        If TB.Fields("descricao_ccusto").Value <> "" Then cmb_ccusto.Text = TB.Fields("descricao_ccusto").Value
        ' The stored value is a file name relative to a fixed image folder, which is joined in
        ' front of it.
        If TB.Fields("caminho_imagem").Value <> "" Then
            txt_caminho_imagem.Text = TB.Fields("caminho_imagem").Value
            ' The old image is kept until the new one is assigned. If FromFile fails, Resume Next
            ' leaves the old image still shown, and the identity check then stops it from being
            ' disposed while in use.
            Dim imagemAnterior As Image = pct_caminho_imagem.Image
            pct_caminho_imagem.Image = Image.FromFile("c:\winnet\biblioteca_img\" & txt_caminho_imagem.Text)
            ' Disposing the replaced image frees its memory and the lock that Image.FromFile holds
            ' on its file.
            If imagemAnterior IsNot Nothing AndAlso imagemAnterior IsNot pct_caminho_imagem.Image Then imagemAnterior.Dispose()
        End If

        ' From here on there is no empty check. A Null that cannot convert to text raises an
        ' error, which Resume Next skips, so the control keeps its cleared value.
        txt_medida_01.Text = TB.Fields("medida_01").Value
        txt_medida_02.Text = TB.Fields("medida_02").Value
        cmb_produto_ref.Text = TB.Fields("descricao_produto_ref").Value
        txt_produto_ref.Text = TB.Fields("id_produto_ref").Value
        ' Four decimals here, so 2.5 becomes "2.5000".
        txt_quantidade_ref.Text = Format(TB.Fields("quantidade_ref").Value, "##0.0000")
        Me.txt_garantia.Text = TB.Fields("garantia").Value
    End Sub


    ''' <summary>
    ''' Looks up the typed product code when the field loses focus. An error that reaches this
    ''' handler shows a message and puts focus back on the field. Errors inside Atualizar_Form never
    ''' reach it, because that method handles its own errors.
    ''' </summary>
    Private Sub txt_codigo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_codigo.LostFocus

        On Error GoTo tratar_erro
        If txt_codigo.Text <> "" Then
            ' PadLeft only adds zeros and never cuts, so "42" becomes "000042" and a code of seven
            ' or more characters is left as typed.
            txt_codigo.Text = txt_codigo.Text.PadLeft(6, "0")

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Call Abrir_Consulta(TB, "Select * from produto where id_produto = ?", txt_codigo.Text)

            ' RecordCount is reliable here because of the client-side cursor. Zero rows clears the
            ' form instead of leaving the previous product on screen.
            If TB.RecordCount > 0 Then
                Call Atualizar_Form()
            Else
                Call limpar_form()
            End If
            ' TB is closed only after Atualizar_Form has read every column it needs.
            TB.Close()
        End If
        ' Turns the handler off before leaving, so the error label runs only when an error has
        ' jumped to it.
        On Error GoTo 0
        Exit Sub
tratar_erro:
        MsgBox("Dado inválido.", vbCritical, "Erro.")
        txt_codigo.Focus()
    End Sub



End Class
