' Records the items of an incoming invoice. A product is found by its barcode or its description,
' the quantity and price boxes are normalised to fixed decimals, and the line total and its ICMS
' and IPI amounts are computed. Button1 validates the item, inserts it into nf_compra_b through
' Comando_Sql, clears the product fields with Limpar_Form_B and calls Carregar_Grid_Produto. That
' method lists every item of the current supplier and invoice number, sums the tax totals and
' calls Calcular_Total_Nota. Values are passed between methods as text in the form's boxes, and
' all database work goes through the shared Conexao connection.
Partial Public Class frm_cad_nf_entrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks up a product by barcode only when the code and description boxes are still empty, so a
    ''' product already chosen by description is not replaced. A match fills the code, description
    ''' and unit, but unlike the description lookup it leaves the ICMS and IPI rates untouched. If
    ''' nothing matches, the user is told and focus returns to the barcode box.
    ''' </summary>
    Private Sub txt_barras_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_barras.LostFocus

        If txt_cod_prod.Text = "" And txt_barras.Text <> "" And cmb_descricao_produto.Text = "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The barcode goes in as a parameter rather than being joined into the SQL text. The
            ' client-side cursor makes RecordCount known before any row is read.
            TB.Open(Comando_Sql("Select * from produto where codigo_barras = ?", txt_barras.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' If several products share the barcode, only the first row is used.
                txt_cod_prod.Text = TB.Fields("id_produto").Value
                cmb_descricao_produto.Text = TB.Fields("descricao").Value
                txt_um.Text = TB.Fields("unidade_medida").Value
            Else
                MsgBox(("Registro não encontrado."), MsgBoxStyle.Information, "Informação.")
                txt_barras.Focus()
            End If
            ' The recordset is closed on both branches, before the next lookup or grid load opens
            ' a new one in the same field.
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Works like the barcode lookup, but is keyed on the exact description text and runs only when
    ''' the code and barcode boxes are both empty. Besides code, barcode and unit, it copies the
    ''' product's ICMS and IPI rates, which Calcular_Total_Produto later applies to the line total.
    ''' </summary>
    Private Sub cmb_descricao_produto_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_descricao_produto.LostFocus
        If txt_cod_prod.Text = "" And txt_barras.Text = "" And cmb_descricao_produto.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando_Sql("Select * from produto where descricao = ?", cmb_descricao_produto.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_cod_prod.Text = TB.Fields("id_produto").Value
                ' Convert.ToString turns a database null barcode into an empty string instead of
                ' failing on the assignment.
                txt_barras.Text = Convert.ToString(TB.Fields("codigo_barras").Value)
                txt_um.Text = TB.Fields("unidade_medida").Value
                ' Rates are shown with two decimals, so a stored 18 becomes 18,00 under a
                ' comma-decimal culture.
                txt_aliquota_icms.Text = Format(TB.Fields("mais_icms").Value, "####0.00")
                txt_aliquota_ipi.Text = Format(TB.Fields("mais_ipi").Value, "####0.00")
            Else
                MsgBox(("Registro não encontrado."), MsgBoxStyle.Information, "Informação.")
                cmb_descricao_produto.Focus()
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Every numeric box in the form uses this keystroke filter: the key code passes through
    ''' SoNumeros, and the key is discarded when SoNumeros returns 0.
    ''' </summary>
    Private Sub txt_quantidade_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_quantidade.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Normalises the quantity to three decimals and treats an empty box as zero. It then
    ''' recomputes the line total, so a changed quantity updates the total, ICMS and IPI at once.
    ''' </summary>
    Private Sub txt_quantidade_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_quantidade.LostFocus
        If txt_quantidade.Text <> "" Then
            Dim Vlr As Double
            ' CDbl parses with the current culture, and text that is not a number raises an
            ' exception here.
            Vlr = CDbl(txt_quantidade.Text)
            txt_quantidade.Text = Vlr.ToString("#0.000")
        Else
            ' The default is written with a comma decimal separator, like the other defaults here
            ' and the comma-to-dot replacement done when saving.
            txt_quantidade.Text = "0,000"
        End If

        Calcular_Total_Produto()
    End Sub

    Private Sub txt_vlr_unitario_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_vlr_unitario.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Unit price follows the same pattern with four decimals, so 10,5 becomes 10,5000, and the
    ''' line total is recomputed afterwards.
    ''' </summary>
    Private Sub txt_vlr_unitario_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_vlr_unitario.LostFocus
        If txt_vlr_unitario.Text <> "" Then
            Dim Vlr As Double
            Vlr = CDbl(txt_vlr_unitario.Text)
            txt_vlr_unitario.Text = Vlr.ToString("#0.0000")
        Else
            txt_vlr_unitario.Text = "0,0000"
        End If
        Calcular_Total_Produto()
    End Sub

    Private Sub txt_icms_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_vlr_icms.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' The ICMS and IPI amount boxes are only normalised to two decimals. A value typed here stays
    ''' until Calcular_Total_Produto next runs with a non-zero rate and overwrites it.
    ''' </summary>
    Private Sub txt_icms_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_vlr_icms.LostFocus
        If txt_vlr_icms.Text <> "" Then
            Dim Vlr As Double
            Vlr = CDbl(txt_vlr_icms.Text)
            txt_vlr_icms.Text = Vlr.ToString("#0.00")
        Else
            txt_vlr_icms.Text = "0,00"
        End If
    End Sub

    Private Sub txt_vlr_ipi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_vlr_ipi.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    Private Sub txt_vlr_ipi_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_vlr_ipi.LostFocus
        If txt_vlr_ipi.Text <> "" Then
            Dim Vlr As Double
            Vlr = CDbl(txt_vlr_ipi.Text)
            txt_vlr_ipi.Text = Vlr.ToString("#0.00")
        Else
            txt_vlr_ipi.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' The carrier quantity and weight boxes are only normalised to two decimals, and none of the
    ''' totals computed here read them.
    ''' </summary>
    Private Sub txt_quantidade_transportadora_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_quantidade_transportadora.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    Private Sub txt_quantidade_transportadora_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_quantidade_transportadora.LostFocus
        If txt_quantidade_transportadora.Text <> "" Then
            Dim Vlr As Double
            Vlr = CDbl(txt_quantidade_transportadora.Text)
            txt_quantidade_transportadora.Text = Vlr.ToString("#0.00")
        Else
            txt_quantidade_transportadora.Text = "0,00"
        End If
    End Sub

    Private Sub txt_peso_bruto_transportadora_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_peso_bruto_transportadora.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    Private Sub txt_peso_bruto_transportadora_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_peso_bruto_transportadora.LostFocus
        If txt_peso_bruto_transportadora.Text <> "" Then
            Dim Vlr As Double
            Vlr = CDbl(txt_peso_bruto_transportadora.Text)
            txt_peso_bruto_transportadora.Text = Vlr.ToString("#0.00")
        Else
            txt_peso_bruto_transportadora.Text = "0,00"
        End If
    End Sub

    Private Sub txt_peso_liquido_transportadora_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_peso_liquido_transportadora.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    Private Sub txt_peso_liquido_transportadora_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_peso_liquido_transportadora.LostFocus
        If txt_peso_liquido_transportadora.Text <> "" Then
            Dim Vlr As Double
            Vlr = CDbl(txt_peso_liquido_transportadora.Text)
            txt_peso_liquido_transportadora.Text = Vlr.ToString("#0.00")
        Else
            txt_peso_liquido_transportadora.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' Sets the line total to quantity times unit price and derives the ICMS and IPI amounts from
    ''' it. Nothing changes unless both quantity and unit price are above zero. Each tax amount is
    ''' overwritten only when its rate is above zero, so a zero rate keeps whatever the box holds.
    ''' Example: quantity 2,000 and price 10,5000 give 21,0000; ICMS 18,00 gives 3,78 and IPI 5,00
    ''' gives 1,05.
    ''' </summary>
    Private Sub Calcular_Total_Produto()

        If CDbl(txt_quantidade.Text) > 0 And CDbl(txt_vlr_unitario.Text) > 0 Then
            txt_vlr_total.Text = Format((CDbl(txt_quantidade.Text) * CDbl(txt_vlr_unitario.Text)), "###0.0000")
            If CDbl(txt_aliquota_icms.Text) > 0 Then
                ' The tax is computed on the total as read back from its box, so it uses the value
                ' already rounded to four decimals.
                txt_vlr_icms.Text = Format((CDbl(txt_vlr_total.Text) * (CDbl(txt_aliquota_icms.Text) / 100)), "###0.00")
            End If
            If CDbl(txt_aliquota_ipi.Text) > 0 Then
                txt_vlr_ipi.Text = Format((CDbl(txt_vlr_total.Text) * (CDbl(txt_aliquota_ipi.Text) / 100)), "###0.00")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The save button only delegates to Gravar_Produto.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Gravar_Produto()
    End Sub

    ''' <summary>
    ''' Checks the fields in a fixed order, stops at the first one that fails and moves focus there.
    ''' Supplier, invoice number and product code also show a message; description, quantity and
    ''' unit price only move focus. When every check passes, it inserts one item row, clears the
    ''' product fields and reloads the grid with fresh totals.
    ''' </summary>
    Private Sub Gravar_Produto()

        ' The check reads the supplier code box but puts focus on the supplier combo.
        If txt_fornecedor.Text = "" Then
            MsgBox(("Informe o fornecedor."), MsgBoxStyle.Information, "Informação.")
            cmb_fornecedor.Focus()
        ElseIf txt_n_nota_fiscal.Text = "" Then
            MsgBox(("Informe o número da nota fiscal."), MsgBoxStyle.Information, "Informação.")
            txt_n_nota_fiscal.Focus()
        ElseIf txt_cod_prod.Text = "" Then
            MsgBox(("Informe o código do produto."), MsgBoxStyle.Information, "Informação.")
            txt_cod_prod.Focus()
        ElseIf cmb_descricao_produto.Text = "" Then
            cmb_descricao_produto.Focus()
        ElseIf CDbl(txt_quantidade.Text) = 0 Then
            txt_quantidade.Focus()
        ElseIf CDbl(txt_vlr_unitario.Text) = 0 Then
            txt_vlr_unitario.Focus()
        Else
            ' Recomputes the line total if it is still zero, for example right after Limpar_Form_B
            ' set it to 0,0000 and no LostFocus has fired since.
            If CDbl(txt_vlr_total.Text) = 0 Then
                Calcular_Total_Produto()
            End If
            ' The nineteen placeholders are filled by position in exactly the order of the column
            ' list, so adding or moving a column means changing both lists together.
            sql = "insert into nf_compra_b(id_fornecedor,numero_nf,id_produto,descricao_produto,unidade_medida,quantidade,valor_unitario,valor_total, " & _
                                     "aliquota_icms,aliquota_ipi,valor_ipi,valor_icms,id_cfop,data_compra,data_lancamento,id_pedido_fabrica,id_venda,id_produto_fabrica,ncm_sh) values (" & _
                                     "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            ' The description is cut to 50 characters and the unit to 2 with Mid. Numeric text has
            ' its comma swapped for a dot, so 21,0000 becomes 21.0000, and dates are sent as
            ' yyyy/MM/dd text. The barcode box fills id_produto_fabrica and vNCM fills ncm_sh, and
            ' every value is sent as a varchar parameter.
            Comando_Sql(sql, _
                        txt_fornecedor.Text, txt_n_nota_fiscal.Text, txt_cod_prod.Text, Mid(cmb_descricao_produto.Text, 1, 50), Mid(txt_um.Text, 1, 2), _
                        Replace(txt_quantidade.Text, ",", "."), Replace(txt_vlr_unitario.Text, ",", "."), Replace(txt_vlr_total.Text, ",", "."), Replace(txt_aliquota_icms.Text, ",", "."), Replace(txt_aliquota_ipi.Text, ",", "."), _
                        Replace(txt_vlr_ipi.Text, ",", "."), Replace(txt_vlr_icms.Text, ",", "."), cmb_cfop.Text, Format(dt_emissao.Value, "yyyy/MM/dd"), Format(dt_lancamento.Value, "yyyy/MM/dd"), txt_numero_pedido_fabrica.Text, txt_id_venda_loja.Text, _
                        txt_barras.Text, vNCM).Execute()
            ' Clearing comes before the reload, which still works because Limpar_Form_B keeps the
            ' supplier and invoice number that the reload queries by.
            Limpar_Form_B()
            Carregar_Grid_Produto()
        End If
    End Sub

    ''' <summary>
    ''' Builds an unexecuted command on Conexao and appends one varchar input parameter per value,
    ''' in argument order, so each value fills the next ? placeholder. Callers either Execute it or
    ''' pass it to Recordset.Open.
    ''' </summary>
    Private Function Comando_Sql(ByVal Texto As String, ByVal ParamArray Valores() As Object) As ADODB.Command
        Dim Cmd As New ADODB.Command
        Cmd.ActiveConnection = Conexao
        Cmd.CommandText = Texto
        For Each Valor As Object In Valores
            ' Each value is turned into a string whose length sets the parameter size, and
            ' Math.Max keeps an empty string at size 1 rather than 0.
            Cmd.Parameters.Append(Cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(CStr(Valor))), CStr(Valor)))
        Next
        Return Cmd
    End Function

    ''' <summary>
    ''' Resets the invoice header: supplier, payment, totals, carrier and accounting fields go blank
    ''' or to comma-decimal zeros. The installment count, current installment and installment value
    ''' become 1, the first installment and interval become 0, and the first tab is selected again.
    ''' </summary>
    Private Sub Limpar_Form_A()
        cmb_cfop.Text = ""
        txt_n_nota_fiscal.Text = ""
        txt_fornecedor.Text = ""
        cmb_fornecedor.Text = ""
        txt_forma_pagto.Text = ""
        cmb_forma_pagto.Text = ""
        txt_condicao_pagamento.Text = ""
        cmb_condicao_pagamento.Text = ""
        txt_base_calculo_icms.Text = "0,00"
        txt_valor_icms.Text = "0,00"
        txt_base_icms_subst.Text = "0,00"
        txt_valor_icms_subst.Text = "0,00"
        txt_valor_total_prod.Text = "0,00"
        txt_valor_frete.Text = "0,00"
        txt_valor_seguro.Text = "0,00"
        txt_outras_despesas.Text = "0,00"
        txt_valor_total_ipi.Text = "0,00"
        txt_valor_total_nota.Text = "0,00"
        txt_transportadora.Text = ""
        cmb_transportadora.Text = ""
        txt_endereco_tranportadora.Text = ""
        txt_numero_transportadora.Text = ""
        txt_bairro_transportadora.Text = ""
        txt_municipio_transportadora.Text = ""
        cmb_municipio_transportadora.Text = ""
        txt_cnpj_transportadora.Text = ""
        txt_insc_transportadora.Text = ""
        txt_placa_veiculo_transportadora.Text = ""
        cmb_uf_transportadora.Text = ""
        txt_quantidade_transportadora.Text = "0,00"
        txt_especie_transportadora.Text = ""
        txt_marca_transportadora.Text = ""
        txt_peso_bruto_transportadora.Text = "0,00"
        txt_peso_liquido_transportadora.Text = "0,00"
        txt_ordem_compra.Text = ""
        txt_numero_pedido_fabrica.Text = ""
        txt_id_venda_loja.Text = ""
        txt_id_interno_venda.Text = ""
        txt_qtde_parcela.Text = "1"
        txt_primeira_parcela.Text = "0"
        txt_intervalo.Text = "0"
        txt_parcela_atual.Text = "1"
        txt_valor_parcela.Text = "1"
        txt_item_venda.Text = ""
        txt_arquivo_xml.Text = ""
        txt_id_historico_conta.Text = ""
        cmb_descricao_historico_conta.Text = ""
        lbl_dc.Text = ""
        txt_id_conta_contabil.Text = ""
        cmb_descricao_conta_contabil.Text = ""
        lbl_lancar_balancete.Text = ""
        cmb_tipo_despesa.Text = ""
        tab_controle.SelectedTab = TabPage1
    End Sub

    ''' <summary>
    ''' Clears only the product-entry fields and keeps the supplier and invoice number, so several
    ''' items can be added to the same invoice in a row. The numeric boxes get zero text so later
    ''' CDbl calls still parse.
    ''' </summary>
    Private Sub Limpar_Form_B()
        txt_cod_prod.Text = ""
        txt_barras.Text = ""
        txt_um.Text = ""
        cmb_descricao_produto.Text = ""
        txt_quantidade.Text = "0,00"
        txt_vlr_unitario.Text = "0,00"
        txt_vlr_total.Text = "0,0000"
        txt_vlr_icms.Text = "0,00"
        txt_vlr_ipi.Text = "0,00"
        txt_aliquota_ipi.Text = "0,00"
        txt_aliquota_icms.Text = "0,00"

    End Sub

    ''' <summary>
    ''' Rebuilds the item grid and invoice totals for the current supplier and invoice number. All
    ''' totals start at zero, including substitution ICMS, freight, insurance and other expenses, so
    ''' anything typed in those boxes is reset by every reload. Each row adds its line total to the
    ''' ICMS base, its ICMS to the ICMS total and its IPI to the IPI total, then refreshes the
    ''' invoice totals.
    ''' </summary>
    Private Sub Carregar_Grid_Produto()
        txt_base_calculo_icms.Text = "0,00"
        txt_valor_icms.Text = "0,00"
        txt_base_icms_subst.Text = "0,00"
        txt_valor_icms_subst.Text = "0,00"
        txt_valor_total_prod.Text = "0,0000"
        txt_valor_frete.Text = "0,00"
        txt_valor_seguro.Text = "0,00"
        txt_outras_despesas.Text = "0,00"
        txt_valor_total_ipi.Text = "0,00"
        txt_valor_total_nota.Text = "0,00"
        ' Rows are built by hand, so the grid must already have its columns for CreateCells.
        ' Column 6 is left empty, and column 7 holds id_interno for deletion.
        dbg_produtos.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Comando_Sql("Select * from nf_compra_b where id_fornecedor = ? and numero_nf = ?", txt_fornecedor.Text, txt_n_nota_fiscal.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                Dim Lin As New DataGridViewRow
                Lin.CreateCells(dbg_produtos)
                Lin.Cells(0).Value = TB.Fields("id_produto").Value
                Lin.Cells(1).Value = TB.Fields("descricao_produto").Value
                Lin.Cells(2).Value = TB.Fields("unidade_medida").Value
                Lin.Cells(3).Value = Format(TB.Fields("quantidade").Value, "###0.00")
                Lin.Cells(4).Value = Format(TB.Fields("valor_unitario").Value, "###0.00")
                Lin.Cells(5).Value = Format(TB.Fields("valor_total").Value, "###0.0000")
                Lin.Cells(7).Value = TB.Fields("id_interno").Value
                dbg_produtos.Rows.Add(Lin)
                ' Running sums are kept as formatted text and parsed back on each pass, so a base
                ' of 21,00 plus a row total of 10,5 gives 31,50.
                txt_base_calculo_icms.Text = Format((CDbl(txt_base_calculo_icms.Text) + TB.Fields("valor_total").Value), "###0.00")
                txt_valor_icms.Text = Format((CDbl(txt_valor_icms.Text) + TB.Fields("valor_icms").Value), "###0.00")
                txt_valor_total_ipi.Text = Format((CDbl(txt_valor_total_ipi.Text) + TB.Fields("valor_ipi").Value), "####0.00")
                ' Runs after every row, so once the loop ends the invoice totals cover all rows.
                ' With no rows they stay at the zeros set above.
                Calcular_Total_Nota()
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' The products total is the ICMS base plus substitution ICMS, and the invoice total adds
    ''' freight, insurance, other expenses and IPI to that. Example: base 100, substitution 5,
    ''' freight 10, insurance 0, other 2 and IPI 8 give 105,00 and 125,00.
    ''' </summary>
    Private Sub Calcular_Total_Nota()

        txt_valor_total_prod.Text = Format((CDbl(txt_base_calculo_icms.Text) + CDbl(txt_valor_icms_subst.Text)), "####0.00")
        txt_valor_total_nota.Text = Format((CDbl(txt_base_calculo_icms.Text) + CDbl(txt_valor_icms_subst.Text) + CDbl(txt_valor_frete.Text) + CDbl(txt_valor_seguro.Text) + CDbl(txt_outras_despesas.Text) + CDbl(txt_valor_total_ipi.Text)), "###0.00")

    End Sub

    ''' <summary>
    ''' Deletes the stored item whose id_interno sits in column 7 of the grid's current row, with no
    ''' confirmation, then reloads the grid and totals.
    ''' </summary>
    Private Sub dbg_produtos_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_produtos.CellContentDoubleClick
        vPesquisa0 = dbg_produtos.Item(7, dbg_produtos.CurrentRow.Index).Value
        Conexao.Execute("delete from nf_compra_b where id_interno = '" & CInt(vPesquisa0) & "'")
        Carregar_Grid_Produto()
    End Sub

    Private Sub txt_base_icms_subst_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_base_icms_subst.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Normalised to three decimals without recomputing anything, because neither total includes
    ''' the substitution base.
    ''' </summary>
    Private Sub txt_base_icms_subst_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_base_icms_subst.LostFocus
        If txt_base_icms_subst.Text <> "" Then
            Dim Vlr As Double
            Vlr = CDbl(txt_base_icms_subst.Text)
            txt_base_icms_subst.Text = Vlr.ToString("#0.000")
        Else
            txt_base_icms_subst.Text = "0,000"
        End If
    End Sub

    Private Sub txt_valor_icms_subst_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_icms_subst.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Substitution ICMS, freight, insurance and other expenses all feed the invoice total. Each
    ''' one is normalised to three decimals and then the totals are recomputed, so 12 typed here
    ''' becomes 12,000 and the invoice total rises by 12.
    ''' </summary>
    Private Sub txt_valor_icms_subst_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_valor_icms_subst.LostFocus
        If txt_valor_icms_subst.Text <> "" Then
            Dim Vlr As Double
            Vlr = CDbl(txt_valor_icms_subst.Text)
            txt_valor_icms_subst.Text = Vlr.ToString("#0.000")
        Else
            txt_valor_icms_subst.Text = "0,000"
        End If
        Calcular_Total_Nota()
    End Sub

    Private Sub txt_valor_frete_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_frete.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    Private Sub txt_valor_frete_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_valor_frete.LostFocus
        If txt_valor_frete.Text <> "" Then
            Dim Vlr As Double
            Vlr = CDbl(txt_valor_frete.Text)
            txt_valor_frete.Text = Vlr.ToString("#0.000")
        Else
            txt_valor_frete.Text = "0,000"
        End If
        Calcular_Total_Nota()
    End Sub

    Private Sub txt_valor_seguro_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_seguro.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    Private Sub txt_valor_seguro_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_valor_seguro.LostFocus
        If txt_valor_seguro.Text <> "" Then
            Dim Vlr As Double
            Vlr = CDbl(txt_valor_seguro.Text)
            txt_valor_seguro.Text = Vlr.ToString("#0.000")
        Else
            txt_valor_seguro.Text = "0,000"
        End If
        Calcular_Total_Nota()
    End Sub

    Private Sub txt_outras_despesas_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_outras_despesas.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Other expenses are the last input to the invoice total, handled like freight and insurance;
    ''' an empty box counts as zero.
    ''' </summary>
    Private Sub txt_outras_despesas_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_outras_despesas.LostFocus
        If txt_outras_despesas.Text <> "" Then
            Dim Vlr As Double
            Vlr = CDbl(txt_outras_despesas.Text)
            txt_outras_despesas.Text = Vlr.ToString("#0.000")
        Else
            txt_outras_despesas.Text = "0,000"
        End If
        Calcular_Total_Nota()
    End Sub


End Class
