' Looks up records through ADO and fills the fields of the inbound-invoice form
' (frm_cad_nf_entrada) with what it finds. Each LostFocus handler opens a new recordset in the
' shared TB field on Conexao, copies the matching columns into the form, and closes it. User text
' is escaped by Texto_Sql before it goes into a query. A payment-condition lookup then
' recalculates the installment value and rebuilds the due-date grid. Because every lookup replaces
' TB, atualizar_form_nf_compra_a must run while TB still holds the invoice record.
Imports SyroVo
Imports TalroLio
Imports CrystalDecisions

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Partial Public Class frm_cad_nf_entrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles every backslash and every single quote so the text can sit inside a single-quoted
    ''' SQL literal. For example, a'b\c becomes a''b\\c. Quotes are doubled after backslashes are,
    ''' and the "''" added by that step holds no backslash, so nothing is escaped twice.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Copies the current row of TB into the form. TB must already be open on a row that has all of
    ''' these columns, including the joined names and descriptions. Reading a column the row lacks
    ''' fails. Monetary and weight fields are formatted with two decimals, so 1234.5 shows as
    ''' 1234.50. The "###0.00" and "####0.00" patterns give the same output. Desconto and the ids
    ''' are assigned as stored.
    ''' </summary>
    Private Sub atualizar_form_nf_compra_a()
        dt_lancamento.Value = TB.Fields.Item("data_lancamento").Value
        cmb_cfop.Text = TB.Fields.Item("id_cfop").Value
        txt_n_nota_fiscal.Text = TB.Fields.Item("numero_nf").Value
        dt_emissao.Value = TB.Fields.Item("data_emissao").Value
        dt_saida.Value = TB.Fields.Item("data_saida").Value
        txt_fornecedor.Text = TB.Fields.Item("id_fornecedor").Value
        cmb_fornecedor.Text = TB.Fields.Item("razao_social").Value
        txt_forma_pagto.Text = TB.Fields.Item("id_fp").Value
        cmb_forma_pagto.Text = TB.Fields.Item("descricao_fp").Value
        txt_condicao_pagamento.Text = TB.Fields.Item("id_cp").Value
        cmb_condicao_pagamento.Text = TB.Fields.Item("descricao_cp").Value
        txt_base_calculo_icms.Text = Format(TB.Fields.Item("base_calculo_icms").Value, "###0.00")
        txt_valor_icms.Text = Format(TB.Fields.Item("valor_icms").Value, "####0.00")
        txt_base_icms_subst.Text = Format(TB.Fields.Item("base_calculo_icms_subst").Value, "###0.00")
        txt_valor_total_prod.Text = Format(TB.Fields.Item("valor_total_produtos").Value, "####0.00")
        txt_valor_frete.Text = Format(TB.Fields.Item("valor_frete").Value, "###0.00")
        txt_valor_seguro.Text = Format(TB.Fields.Item("valor_seguro").Value, "###0.00")
        txt_outras_despesas.Text = Format(TB.Fields.Item("outras_despesas").Value, "###0.00")
        txt_valor_total_ipi.Text = Format(TB.Fields.Item("valor_total_ipi").Value, "###0.00")
        txt_valor_total_nota.Text = Format(TB.Fields.Item("valor_total_nota").Value, "###0.00")
        txt_transportadora.Text = TB.Fields.Item("id_transportadora").Value
        cmb_transportadora.Text = TB.Fields.Item("razao_social_transportadora").Value
        txt_endereco_tranportadora.Text = TB.Fields.Item("endereco_transportadora").Value
        txt_municipio_transportadora.Text = TB.Fields.Item("municipio_transportadora").Value
        cmb_municipio_transportadora.Text = TB.Fields.Item("uf_transportadora").Value
        txt_cnpj_transportadora.Text = TB.Fields.Item("cnpj_transportadora").Value
        txt_insc_transportadora.Text = TB.Fields.Item("inscricao_transportadora").Value
        txt_placa_veiculo_transportadora.Text = TB.Fields.Item("placa_veiculo").Value
        cmb_uf_transportadora.Text = TB.Fields.Item("uf_veiculo").Value
        txt_quantidade_transportadora.Text = Format(TB.Fields.Item("quantidade_volume").Value, "###0.00")
        txt_especie_transportadora.Text = TB.Fields.Item("especie").Value
        txt_marca_transportadora.Text = TB.Fields.Item("marca").Value
        txt_peso_bruto_transportadora.Text = Format(TB.Fields.Item("peso_bruto").Value, "####0.00")
        txt_peso_liquido_transportadora.Text = Format(TB.Fields.Item("peso_liquido").Value, "####0.00")
        txt_ordem_compra.Text = TB.Fields.Item("id_ordem_compra").Value
        txt_numero_pedido_fabrica.Text = TB.Fields.Item("id_pedido_fabrica").Value
        txt_id_venda_loja.Text = TB.Fields.Item("id_venda").Value
        txt_id_historico_conta.Text = TB.Fields.Item("id_historico_conta").Value
        cmb_descricao_historico_conta.Text = TB.Fields.Item("descricao_historico").Value
        lbl_dc.Text = TB.Fields.Item("d_c").Value
        txt_id_conta_contabil.Text = TB.Fields.Item("id_conta_contabil").Value
        cmb_descricao_conta_contabil.Text = TB.Fields.Item("descricao_conta_contabil").Value
        lbl_lancar_balancete.Text = TB.Fields.Item("lancar_balancete").Value
        cmb_tipo_despesa.Text = TB.Fields.Item("tipo_despesa").Value
        txt_id_usuario.Text = TB.Fields.Item("id_recebedor").Value
        cmb_nome_usuario.Text = TB.Fields.Item("nome_recebedor").Value
        cmb_tipo_entrada.Text = TB.Fields.Item("tipo_entrada").Value
        txt_valor_desconto.Text = TB.Fields.Item("desconto").Value
        txt_id_ordem.Text = TB.Fields.Item("id_ordem").Value
        txt_dados_adicionais.Text = TB.Fields.Item("dados_adicionais").Value
        cmb_mercadoria_recebida.Text = TB.Fields.Item("mercadoria_recebida").Value

    End Sub

    ''' <summary>
    ''' Turns a payment-method description into its id. If nothing matches, the user is told and
    ''' focus goes back to the combo. The id field then keeps its earlier value.
    ''' </summary>
    Private Sub cmb_forma_pagto_LostFocus(sender As Object, e As EventArgs) Handles cmb_forma_pagto.LostFocus

        If cmb_forma_pagto.Text <> "" Then

            ' Each lookup replaces the shared TB, so whatever record TB held before is no longer
            ' available to atualizar_form_nf_compra_a.
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            TB.Open("Select * from forma_pagamento where descricao_fp = '" & Texto_Sql(cmb_forma_pagto.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_forma_pagto.Text = TB.Fields.Item("id_fp").Value


            Else
                MsgBox("Registro não encontrado.", vbOKOnly + vbInformation, "Informação.")
                cmb_forma_pagto.Focus()


            End If
            TB.Close()

        End If

    End Sub

    ''' <summary>
    ''' Turns a payment-condition description into its id, installment count, interval and
    ''' first-installment offset, then recomputes the installment value and the schedule grid.
    ''' </summary>
    Private Sub cmb_condicao_pagamento_LostFocus(sender As Object, e As EventArgs) Handles cmb_condicao_pagamento.LostFocus
        ' With On Error Resume Next, a failing query, a null column or a non-numeric field skips
        ' only the failing statement. The two recalculation calls still run.
        On Error Resume Next
        If cmb_condicao_pagamento.Text <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            TB.Open("Select * from condicao_pagamento where descricao_cp = '" & Texto_Sql(cmb_condicao_pagamento.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' When nothing matches, the installment fields keep their earlier values and the
            ' schedule below is rebuilt from them.
            If TB.RecordCount > 0 Then
                txt_condicao_pagamento.Text = TB.Fields.Item("id_cp").Value
                txt_qtde_parcela.Text = TB.Fields.Item("quantidade_parcela_cp").Value
                txt_intervalo.Text = TB.Fields.Item("intervalo_cp").Value
                txt_primeira_parcela.Text = TB.Fields.Item("primeira_parcela_cp").Value

            End If
            TB.Close()
            ' Runs after the fields are filled, because both calls read txt_qtde_parcela and
            ' txt_primeira_parcela.
            Call Calcular_Parcelamento()
            Call Carregar_Grid_Parcelamento()

        End If


    End Sub

    ''' <summary>
    ''' Rebuilds the due-date grid with one row per installment: a number, an equal share of the
    ''' note total, and a due date. The first date counts from today. For total 300, three
    ''' installments and a first offset of 30, each row shows 100.00. Row 1 is due today plus 30
    ''' days, and rows 2 and 3 each fall one month after the row before.
    ''' </summary>
    Private Sub Carregar_Grid_Parcelamento()
        Dim rowout As DataGridViewRow
        dbg_vencimentos.Rows.Clear()
        vContador = 1
        vData_Vencimento = Format(Now, "dd/MM/yyyy")
        ' The share is set to 0 unless both the note total and the installment count are positive.
        ' CDbl needs numeric text in both boxes.
        If CDbl(txt_valor_total_nota.Text) > 0 And CDbl(txt_qtde_parcela.Text) > 0 Then
            vValor_Parcelas = CDbl(txt_valor_total_nota.Text) / CDbl(txt_qtde_parcela.Text)
        Else
            vValor_Parcelas = 0
        End If
        Do While vContador <= CDbl(txt_qtde_parcela.Text)

            ' A positive first-installment offset moves only row 1 by that many days. With an
            ' offset of 0, row 1 is due one month from today through the Else branch.
            If CInt(txt_primeira_parcela.Text) > 0 And vContador = 1 Then
                vData_Vencimento = vData_Vencimento.AddDays(CInt(txt_primeira_parcela.Text))


                rowout = New DataGridViewRow
                rowout.CreateCells(dbg_vencimentos)
                rowout.Cells.Item(0).Value = Format(vContador, "000")
                ' Keeps the share at two decimals for display, so 100/3 appears as 33.33 on every
                ' row.
                vValor_Parcelas = vValor_Parcelas.ToString("#0.00")
                rowout.Cells.Item(1).Value = Format(vValor_Parcelas, "#0.00")
                rowout.Cells.Item(2).Value = Format(vData_Vencimento, "dd/MM/yyyy")
                dbg_vencimentos.Rows.Add(rowout)
            Else
                ' Every later installment, and the first one when there is no day offset, falls
                ' one calendar month after the previous due date.
                vData_Vencimento = vData_Vencimento.AddMonths(1)

                rowout = New DataGridViewRow
                rowout.CreateCells(dbg_vencimentos)
                rowout.Cells.Item(0).Value = Format(vContador, "000")
                vValor_Parcelas = vValor_Parcelas.ToString("#0.00")
                rowout.Cells.Item(1).Value = Format(vValor_Parcelas, "#0.00")
                rowout.Cells.Item(2).Value = Format(vData_Vencimento, "dd/MM/yyyy")
                dbg_vencimentos.Rows.Add(rowout)

            End If
            vContador = vContador + 1
        Loop

    End Sub

    ''' <summary>
    ''' Writes total divided by installment count into txt_valor_parcela, then reformats it to two
    ''' decimals. For example, 250 / 4 becomes 62.50.
    ''' </summary>
    Private Sub Calcular_Parcelamento()

        txt_valor_parcela.Text = CDbl(txt_valor_total_nota.Text) / CDbl(txt_qtde_parcela.Text)
        Dim var As Double = CDbl(txt_valor_parcela.Text)
        txt_valor_parcela.Text = var.ToString("#0.00")

    End Sub

    ''' <summary>
    ''' Turns a carrier name into its id, address, district, city, state, CNPJ and registration. If
    ''' nothing matches, the user is told and focus goes back to the combo.
    ''' </summary>
    Private Sub cmb_transportadora_LostFocus(sender As Object, e As EventArgs) Handles cmb_transportadora.LostFocus

        If cmb_transportadora.Text <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            TB.Open("Select * from transportadora where razao_social_transportadora = '" & Texto_Sql(cmb_transportadora.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_transportadora.Text = TB.Fields.Item("id_transportadora").Value
                txt_endereco_tranportadora.Text = TB.Fields.Item("endereco_transportadora").Value
                txt_bairro_transportadora.Text = TB.Fields.Item("bairro_transportadora").Value
                txt_municipio_transportadora.Text = TB.Fields.Item("cidade_transportadora").Value
                cmb_municipio_transportadora.Text = TB.Fields.Item("uf_transportadora").Value
                txt_cnpj_transportadora.Text = TB.Fields.Item("cnpj_transportadora").Value
                txt_insc_transportadora.Text = TB.Fields.Item("inscricao_transportadora").Value
            Else
                MsgBox("Registro não encontrado.", vbOKOnly + vbInformation, "Informação.")
                cmb_transportadora.Focus()


            End If
            TB.Close()

        End If

    End Sub

    ''' <summary>
    ''' Pads the purchase-order number to nine digits, so 123 becomes 000000123. It then checks the
    ''' order for the company in frm_menu. The supplier check and the delivered check run
    ''' independently, so both messages can appear.
    ''' </summary>
    Private Sub txt_ordem_compra_LostFocus(sender As Object, e As EventArgs)
        If txt_ordem_compra.Text <> "" Then
            txt_ordem_compra.Text = txt_ordem_compra.Text.PadLeft(9, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            TB.Open("Select * from ordem_compra_a where id_ordem_compra = '" & Texto_Sql(txt_ordem_compra.Text) & "' and id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then

                ' If the order belongs to another supplier, the number is cleared, so a later
                ' check cannot reuse it.
                If TB.Fields.Item("id_fornecedor").Value <> txt_fornecedor.Text Then
                    MsgBox("Esta ordem de compra não pertence a este fornecedor.", vbOKOnly + vbInformation, "Informação.")
                    txt_ordem_compra.Text = ""
                    txt_ordem_compra.Focus()
                End If
                ' Any value other than "Nao" counts as already delivered. The number stays in the
                ' field and focus returns to it.
                If TB.Fields.Item("mercadoria_entregue").Value <> "Nao" Then
                    MsgBox("A mercadoria referente a esta ordem de compra já foi entregue.", vbOKOnly + vbInformation, "Informação.")
                    txt_ordem_compra.Focus()
                End If

            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Pads the sale id to nine digits and lists every item row of that sale for the current
    ''' company in dbg_item_venda.
    ''' </summary>
    Private Sub txt_id_venda_loja_LostFocus(sender As Object, e As EventArgs)

        If txt_id_venda_loja.Text <> "" Then
            txt_id_venda_loja.Text = txt_id_venda_loja.Text.PadLeft(9, "0")

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            TB.Open("Select * from venda_b where id_venda = '" & Texto_Sql(txt_id_venda_loja.Text) & "' and id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' The grid is cleared only when rows were found. If nothing matches, the previous
                ' sale's items stay on screen.
                dbg_item_venda.Rows.Clear()
                TB.MoveFirst()

                Do While Not TB.EOF

                    Dim rowout As New DataGridViewRow
                    rowout.CreateCells(dbg_item_venda)
                    rowout.Cells.Item(0).Value = TB.Fields.Item("id_interno").Value
                    rowout.Cells.Item(1).Value = TB.Fields.Item("codigo_produto").Value
                    rowout.Cells.Item(2).Value = TB.Fields.Item("quantidade").Value
                    rowout.Cells.Item(3).Value = TB.Fields.Item("descricao_produto").Value
                    dbg_item_venda.Rows.Add(rowout)
                    TB.MoveNext()
                Loop

            End If

            TB.Close()

        End If


    End Sub
    ''' <summary>
    ''' Looks up a product by code only when the barcode and description are still empty. Each of
    ''' the three product handlers fires only when its own field is the one filled, so a lookup that
    ''' fills the other two stops them from querying again. Codes are padded to six digits, so 42
    ''' becomes 000042.
    ''' </summary>
    Private Sub txt_cod_prod_LostFocus(sender As Object, e As EventArgs) Handles txt_cod_prod.LostFocus

        If txt_cod_prod.Text <> "" And txt_barras.Text = "" And cmb_descricao_produto.Text = "" Then
            txt_cod_prod.Text = txt_cod_prod.Text.PadLeft(6, "0")

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            TB.Open("Select * from produto where id_produto = '" & Texto_Sql(txt_cod_prod.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_barras.Text = TB.Fields.Item("codigo_barras").Value
                cmb_descricao_produto.Text = TB.Fields.Item("descricao").Value
                txt_um.Text = TB.Fields.Item("unidade_medida").Value

            Else
                MsgBox("Registro não encontrado.", vbOKOnly + vbInformation, "Informação.")
                txt_cod_prod.Focus()


            End If
            TB.Close()

        End If

    End Sub

    ''' <summary>
    ''' Looks up a product by barcode when it is the only one of the three product fields filled,
    ''' and fills the code, description and unit.
    ''' </summary>
    Private Sub txt_barras_LostFocus(sender As Object, e As EventArgs) Handles txt_barras.LostFocus
        If txt_cod_prod.Text = "" And txt_barras.Text <> "" And cmb_descricao_produto.Text = "" Then


            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            TB.Open("Select * from produto where codigo_barras = '" & Texto_Sql(txt_barras.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_cod_prod.Text = TB.Fields.Item("id_produto").Value
                cmb_descricao_produto.Text = TB.Fields.Item("descricao").Value
                txt_um.Text = TB.Fields.Item("unidade_medida").Value
            Else
                MsgBox("Registro não encontrado.", vbOKOnly + vbInformation, "Informação.")
                txt_barras.Focus()


            End If
            TB.Close()

        End If

    End Sub
    ''' <summary>
    ''' Looks up a product by description when it is the only one of the three product fields
    ''' filled. Only this lookup also loads the ICMS and IPI rates and the NCM into vNCM.
    ''' </summary>
    Private Sub cmb_descricao_produto_LostFocus(sender As Object, e As EventArgs) Handles cmb_descricao_produto.LostFocus

        If txt_cod_prod.Text = "" And txt_barras.Text = "" And cmb_descricao_produto.Text <> "" Then


            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            TB.Open("Select * from produto where descricao = '" & Texto_Sql(cmb_descricao_produto.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_cod_prod.Text = TB.Fields.Item("id_produto").Value
                ' Convert.ToString turns a null barcode into an empty string.
                txt_barras.Text = Convert.ToString(TB.Fields.Item("codigo_barras").Value)
                txt_um.Text = TB.Fields.Item("unidade_medida").Value
                txt_aliquota_icms.Text = Format(TB.Fields.Item("mais_icms").Value, "####0.00")
                txt_aliquota_ipi.Text = Format(TB.Fields.Item("mais_ipi").Value, "####0.00")
                vNCM = TB.Fields.Item("ncm").Value
            Else
                MsgBox("Registro não encontrado.", vbOKOnly + vbInformation, "Informação.")
                cmb_descricao_produto.Focus()


            End If
            TB.Close()

        End If
    End Sub

    ''' <summary>
    ''' Blocks any key for which SoNumeros returns 0 by marking the key event handled.
    ''' </summary>
    Private Sub txt_quantidade_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_quantidade.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If

    End Sub
End Class
