' Handles the product-item part of an inbound invoice form. Numeric text boxes filter each
' keystroke through SoNumeros and reformat their value when they lose focus, then recompute either
' the item total and its taxes or the invoice totals. Saving an item checks the header and item
' fields and inserts a row into nf_compra_b through positional commands built by Criar_Comando. It
' can also add the item volume to a linked venda_b row, then reloads the grid, which re-sums the
' totals from the stored rows. The methods share the form-level TB recordset, the sql string and
' Conexao, so each one opens and closes TB before the next one reuses it.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class frm_cad_nf_entrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites the quantity with three decimals in the current culture, so typing 2 under a
    ''' comma-decimal culture gives "2,000". An empty box gets the literal "0,000", which keeps the
    ''' CDbl calls in Calcular_Total_Produto from failing on empty text.
    ''' </summary>
    Private Sub txt_quantidade_LostFocus(sender As Object, e As EventArgs) Handles txt_quantidade.LostFocus
        If txt_quantidade.Text <> "" Then
            Dim valor1 As Double = CDbl(txt_quantidade.Text)
            txt_quantidade.Text = valor1.ToString("#0.000")
        Else
            txt_quantidade.Text = "0,000"
        End If

        Call Calcular_Total_Produto()
    End Sub

    ''' <summary>
    ''' Sends the key's character code to SoNumeros and treats a result of 0 as a rejected key:
    ''' setting e.Handled stops the character from reaching the box. The other numeric boxes below
    ''' use the same filter.
    ''' </summary>
    Private Sub txt_vlr_unitario_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_vlr_unitario.KeyPress
        Dim codigo As Int16
        codigo = Asc(e.KeyChar)
        codigo = SoNumeros(codigo)
        If codigo = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Gives the unit value four decimals (12.5 becomes "12,5000") and then recomputes the item
    ''' total, the same way the quantity box does.
    ''' </summary>
    Private Sub txt_vlr_unitario_LostFocus(sender As Object, e As EventArgs) Handles txt_vlr_unitario.LostFocus
        If txt_vlr_unitario.Text <> "" Then
            Dim valor1 As Double = CDbl(txt_vlr_unitario.Text)
            txt_vlr_unitario.Text = valor1.ToString("#0.0000")
        Else
            txt_vlr_unitario.Text = "0,0000"
        End If

        Call Calcular_Total_Produto()
    End Sub

    Private Sub txt_icms_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_vlr_icms.KeyPress
        Dim codigo As Int16
        codigo = Asc(e.KeyChar)
        codigo = SoNumeros(codigo)
        If codigo = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Only reformats to two decimals and recomputes nothing. Calcular_Total_Produto overwrites
    ''' this value whenever the ICMS rate is above zero.
    ''' </summary>
    Private Sub txt_icms_LostFocus(sender As Object, e As EventArgs) Handles txt_vlr_icms.LostFocus
        If txt_vlr_icms.Text <> "" Then
            Dim valor1 As Double = CDbl(txt_vlr_icms.Text)
            txt_vlr_icms.Text = valor1.ToString("#0.00")
        Else
            txt_vlr_icms.Text = "0,00"
        End If
    End Sub

    Private Sub txt_vlr_ipi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_vlr_ipi.KeyPress
        Dim codigo As Int16
        codigo = Asc(e.KeyChar)
        codigo = SoNumeros(codigo)
        If codigo = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same as the ICMS value box: two decimals, no recalculation, and it is overwritten when the
    ''' IPI rate is above zero.
    ''' </summary>
    Private Sub txt_vlr_ipi_LostFocus(sender As Object, e As EventArgs) Handles txt_vlr_ipi.LostFocus
        If txt_vlr_ipi.Text <> "" Then
            Dim valor1 As Double = CDbl(txt_vlr_ipi.Text)
            txt_vlr_ipi.Text = valor1.ToString("#0.00")
        Else
            txt_vlr_ipi.Text = "0,00"
        End If

    End Sub

    Private Sub txt_quantidade_transportadora_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_quantidade_transportadora.KeyPress
        Dim codigo As Int16
        codigo = Asc(e.KeyChar)
        codigo = SoNumeros(codigo)
        If codigo = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The transport quantity and weight boxes only keep two decimals and feed none of the totals
    ''' calculated here.
    ''' </summary>
    Private Sub txt_quantidade_transportadora_LostFocus(sender As Object, e As EventArgs) Handles txt_quantidade_transportadora.LostFocus
        If txt_quantidade_transportadora.Text <> "" Then
            Dim valor1 As Double = CDbl(txt_quantidade_transportadora.Text)
            txt_quantidade_transportadora.Text = valor1.ToString("#0.00")
        Else
            txt_quantidade_transportadora.Text = "0,00"
        End If
    End Sub

    Private Sub txt_peso_bruto_transportadora_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_peso_bruto_transportadora.KeyPress
        Dim codigo As Int16
        codigo = Asc(e.KeyChar)
        codigo = SoNumeros(codigo)
        If codigo = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_peso_bruto_transportadora_LostFocus(sender As Object, e As EventArgs) Handles txt_peso_bruto_transportadora.LostFocus
        If txt_peso_bruto_transportadora.Text <> "" Then
            Dim valor1 As Double = CDbl(txt_peso_bruto_transportadora.Text)
            txt_peso_bruto_transportadora.Text = valor1.ToString("#0.00")
        Else
            txt_peso_bruto_transportadora.Text = "0,00"
        End If
    End Sub

    Private Sub txt_peso_liquido_transportadora_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_peso_liquido_transportadora.KeyPress
        Dim codigo As Int16
        codigo = Asc(e.KeyChar)
        codigo = SoNumeros(codigo)
        If codigo = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_peso_liquido_transportadora_LostFocus(sender As Object, e As EventArgs) Handles txt_peso_liquido_transportadora.LostFocus
        If txt_peso_liquido_transportadora.Text <> "" Then
            Dim valor1 As Double = CDbl(txt_peso_liquido_transportadora.Text)
            txt_peso_liquido_transportadora.Text = valor1.ToString("#0.00")
        Else
            txt_peso_liquido_transportadora.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' Acts only when both quantity and unit value are above zero. VB's And evaluates both sides,
    ''' so both boxes must hold parseable numbers. The total is kept to four decimals. Each tax is
    ''' total × rate / 100 with two decimals and is recomputed only when its rate is above zero;
    ''' otherwise the typed tax value stays. For example, 2 × 10.5 gives "21,0000", and an 18% ICMS
    ''' rate gives 21 × 0.18 = "3,78".
    ''' </summary>
    Private Sub Calcular_Total_Produto()

        If CDbl(txt_quantidade.Text) > 0 And CDbl(txt_vlr_unitario.Text) > 0 Then
            txt_vlr_total.Text = Format((CDbl(txt_quantidade.Text) * CDbl(txt_vlr_unitario.Text)), "###0.0000")

            If CDbl(txt_aliquota_icms.Text) > 0 Then
                ' Reads the already formatted total back from the box, so the tax is based on the
                ' four-decimal value and not on the raw product.
                txt_vlr_icms.Text = Format((CDbl(txt_vlr_total.Text) * (CDbl(txt_aliquota_icms.Text) / 100)), "###0.00")
            End If

            If CDbl(txt_aliquota_ipi.Text) > 0 Then
                txt_vlr_ipi.Text = Format((CDbl(txt_vlr_total.Text) * (CDbl(txt_aliquota_ipi.Text) / 100)), "###0.00")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Gravar_Produto returns normally when validation fails, so Carregar_Grid_Parcelamento still
    ''' runs after a rejected save.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call Gravar_Produto()
        Call Carregar_Grid_Parcelamento()
    End Sub

    ''' <summary>
    ''' Builds a text command whose values bind, in order, to its "?" placeholders. Every value is
    ''' sent as varchar text (Nothing as ""), so callers pass numbers already formatted. The size is
    ''' at least 1, so an empty string still gets a valid parameter length.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As Object) As ADODB.Command
        Dim comando As New ADODB.Command
        ' Each command runs on whatever connection Conexao holds when it is built.
        comando.ActiveConnection = Conexao
        comando.CommandType = ADODB.CommandTypeEnum.adCmdText
        comando.CommandText = texto
        For Each valor As Object In valores
            ' Concatenating with "" turns each value into its string form before it is sized and
            ' bound.
            Dim textoValor As String = "" & valor
            comando.Parameters.Append(comando.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(textoValor)), textoValor))
        Next
        Return comando
    End Function

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure. A missing supplier, invoice
    ''' number or product code shows a message. A missing description, a zero quantity or a zero
    ''' unit value only moves the focus. Quantity and unit value must hold numbers, or CDbl throws
    ''' before the insert.
    ''' </summary>
    Private Sub Gravar_Produto()
        If txt_fornecedor.Text = "" Then
            MsgBox("Informe o fornecedor.", MsgBoxStyle.Information, "Informação.")
            cmb_fornecedor.Focus()
            Exit Sub
        End If
        If txt_n_nota_fiscal.Text = "" Then
            MsgBox("Informe o número da nota fiscal.", MsgBoxStyle.Information, "Informação.")
            txt_n_nota_fiscal.Focus()
            Exit Sub
        End If

        If txt_cod_prod.Text = "" Then
            MsgBox("Informe o código do produto.", MsgBoxStyle.Information, "Informação.")
            txt_cod_prod.Focus()
            Exit Sub
        End If
        If cmb_descricao_produto.Text = "" Then
            cmb_descricao_produto.Focus()
            Exit Sub
        End If

        If CDbl(txt_quantidade.Text) = 0 Then
            txt_quantidade.Focus()
            Exit Sub
        End If

        If CDbl(txt_vlr_unitario.Text) = 0 Then
            txt_vlr_unitario.Focus()
            Exit Sub
        End If

        ' An empty received-goods choice moves the focus but does not stop the save.
        If cmb_mercadoria_recebida.Text = "" Then
            cmb_mercadoria_recebida.Focus()
        End If

        ' A zero total is recomputed here. The checks above already rule out a zero quantity or a
        ' zero unit value.
        If CDbl(txt_vlr_total.Text) = 0 Then
            Call Calcular_Total_Produto()
        End If

        ' Twenty-one columns map by position to the twenty-one "?" marks and to the twenty-one
        ' values passed below. Adding a column needs a placeholder and a value at the same
        ' position.
        sql = "insert into nf_compra_b(" & _
                                "id_fornecedor," & _
                                "numero_nf," & _
                                "id_produto," & _
                                "descricao_produto," & _
                                "unidade_medida," & _
                                "quantidade," & _
                                "valor_unitario," & _
                                "valor_total," &
                                " aliquota_icms," &
                                "aliquota_ipi," &
                                "valor_ipi," &
                                "valor_icms," &
                                "id_cfop," & _
                                "data_compra," & _
                                "data_lancamento," & _
                                "id_pedido_fabrica," & _
                                "id_venda," & _
                                "id_produto_fabrica," & _
                                "ncm_sh," &
                                "id_empresa," &
                                "id_interno_venda) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        ' Decimal commas become dots before sending, so "3,78" is stored as "3.78". The
        ' description is cut to 50 characters and the unit to 2, and both dates are sent as text
        ' in year, month, day order.
        Call Criar_Comando(sql,
                           txt_fornecedor.Text,
                           txt_n_nota_fiscal.Text,
                           txt_cod_prod.Text,
                           Mid(cmb_descricao_produto.Text, 1, 50),
                           Mid(txt_um.Text, 1, 2),
                           Replace(txt_quantidade.Text, ",", "."),
                           Replace(txt_vlr_unitario.Text, ",", "."),
                           Replace(txt_vlr_total.Text, ",", "."),
                           Replace(txt_aliquota_icms.Text, ",", "."),
                           Replace(txt_aliquota_ipi.Text, ",", "."),
                           Replace(txt_vlr_ipi.Text, ",", "."),
                           Replace(txt_vlr_icms.Text, ",", "."),
                           cmb_cfop.Text,
                           Format(dt_emissao.Value, "yyyy/MM/dd"),
                           Format(dt_lancamento.Value, "yyyy/MM/dd"),
                           txt_numero_pedido_fabrica.Text,
                           txt_id_venda_loja.Text,
                           txt_barras.Text,
                           vNCM,
                           frm_menu.TXT_ID_EMPRESA.Text,
                           txt_id_int_venda.Text).Execute()

        ' The sale is found by txt_id_int_venda through CInt, so only an integer reaches the SQL
        ' text. Limpar_Form_B resets that box to "0", which keeps CInt valid when no sale is
        ' linked. The client-side cursor gives a real RecordCount.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from venda_b where id_interno = '" & CInt(txt_id_int_venda.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            ' From here on, a failing statement is reported and skipped, so the item already
            ' stored still reaches the grid. If volume_fornecedor is null, vVolume stays 0 and
            ' the Else branch stores the item volume alone.
            On Error GoTo Erro_Volume
            Dim vVolume As Double = 0
            If Not IsDBNull(TB.Fields("volume_fornecedor").Value) Then vVolume = TB.Fields("volume_fornecedor").Value
            ' The existing volume plus this item's volume is stored. For example, 3 already stored
            ' plus 2 gives 5. This vQuantidadeVolume is a local variable, separate from the one
            ' the grid double-click sets.
            If vVolume > 0 Then
                Dim vQuantidadeVolume As Double = TB.Fields("volume_fornecedor").Value
                vQuantidadeVolume = vQuantidadeVolume + CDbl(txt_vol_unitario.Text)

                sql = "update venda_b set volume_fornecedor =  ?, razao_social = ? where id_interno = '" & CInt(txt_id_int_venda.Text) & "'"
                Call Criar_Comando(sql, CStr(vQuantidadeVolume), cmb_fornecedor.Text).Execute()
            Else
                sql = "update venda_b set volume_fornecedor = ?,razao_social = ? where id_interno = '" & CInt(txt_id_int_venda.Text) & "'"
                ' Both branches also store the chosen supplier name in razao_social.
                Call Criar_Comando(sql, CStr(CDbl(txt_vol_unitario.Text)), cmb_fornecedor.Text).Execute()

            End If

        End If
        ' The grid reload runs before the item fields are cleared. Carregar_Grid_Produto copies
        ' txt_vol_unitario and txt_id_int_venda into every row, and Limpar_Form_B blanks them
        ' right after.
        TB.Close()
        Call Carregar_Grid_Produto()
        Call Limpar_Form_B()
        ' Keeps the normal path out of the error handler below.
        Exit Sub
Erro_Volume:
        MsgBox("Erro ao atualizar a venda: " & Err.Description, MsgBoxStyle.Critical, "Erro.")
        ' Resume Next continues with the statement after the one that failed, so TB still closes
        ' and the grid still reloads.
        Resume Next
    End Sub

    ''' <summary>
    ''' Resets the header, totals, transport and instalment fields and then shows TabPage4. Amount
    ''' boxes get "0,00" rather than "" so that later CDbl calls on them succeed. The instalment
    ''' defaults are one instalment, starting at 0 with interval 0.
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
        txt_valor_desconto.Text = "0,00"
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
        cmb_tipo_entrada.Text = "Normal"
        txt_dados_adicionais.Text = ""
        txt_id_historico_conta.Text = ""
        cmb_descricao_historico_conta.Text = ""
        lbl_dc.Text = ""
        txt_id_conta_contabil.Text = ""
        cmb_descricao_conta_contabil.Text = ""
        lbl_lancar_balancete.Text = ""
        cmb_tipo_despesa.Text = ""
        txt_chave_acesso.Text = ""
        txt_id_ordem.Text = ""
        txt_id_usuario.Text = ""
        cmb_nome_usuario.Text = ""
        cmb_mercadoria_recebida.Text = ""
        cmb_deposito.Text = ""
        tab_controle.SelectedTab = TabPage4
    End Sub

    ''' <summary>
    ''' Clears only the item fields and leaves the header, so several items can be entered for the
    ''' same supplier and invoice.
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
        txt_vol_unitario.Text = ""
        txt_id_int_venda.Text = "0"
    End Sub

    ''' <summary>
    ''' Zeroes the summed totals first, so each reload rebuilds them from the stored rows and never
    ''' adds them twice. The discount box is not reset and carries over into the invoice total. Rows
    ''' are selected by supplier and invoice number, bound as positional parameters.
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

        Me.dbg_produtos.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from nf_compra_b where id_fornecedor = ? and numero_nf = ?", txt_fornecedor.Text, txt_n_nota_fiscal.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                Dim row As DataGridViewRow = New DataGridViewRow()
                row.CreateCells(dbg_produtos)

                row.Cells(0).Value = TB.Fields("id_produto").Value
                row.Cells(1).Value = TB.Fields("descricao_produto").Value
                row.Cells(2).Value = TB.Fields("unidade_medida").Value
                row.Cells(3).Value = Format(TB.Fields("quantidade").Value, "###0.00")
                row.Cells(4).Value = Format(TB.Fields("valor_unitario").Value, "###0.00")
                row.Cells(5).Value = Format(TB.Fields("valor_total").Value, "###0.0000")
                ' Column 7 holds the row key that the double-click handler reads back. Column 6 is
                ' left empty.
                row.Cells(7).Value = TB.Fields("id_interno").Value
                ' Columns 8 and 9 get the current form values, so every row shows the same volume
                ' and sale id, not values read from the database.
                row.Cells(8).Value = txt_vol_unitario.Text
                row.Cells(9).Value = txt_id_int_venda.Text

                dbg_produtos.Rows.Add(row)

                ' Each row's amounts are added to the box's current value and the result is
                ' written back with two decimals. Two items of 21.0000 and 10.0000 give an ICMS
                ' base of "31,00".
                txt_base_calculo_icms.Text = Format(CDbl(txt_base_calculo_icms.Text) + TB.Fields("valor_total").Value, "###0.00")
                txt_valor_icms.Text = Format(CDbl(txt_valor_icms.Text) + TB.Fields("valor_icms").Value, "###0.00")
                txt_valor_total_ipi.Text = Format(CDbl(txt_valor_total_ipi.Text) + TB.Fields("valor_ipi").Value, "####0.00")

                ' Runs once per row, so the invoice totals are current after the last row. On an
                ' empty result they stay at the zeroes set above.
                Call Calcular_Total_Nota()

                TB.MoveNext()
            Loop
        End If
        TB.Close()


    End Sub

    ''' <summary>
    ''' The product total is the ICMS base plus the ICMS-ST value. The invoice total adds freight,
    ''' insurance, other expenses and IPI, then subtracts the discount. For example, base 31, ST 0,
    ''' freight 5, IPI 2 and discount 1 give "37,00". Every box used here must hold a parseable
    ''' number.
    ''' </summary>
    Private Sub Calcular_Total_Nota()

        txt_valor_total_prod.Text = Format(CDbl(txt_base_calculo_icms.Text) + CDbl(txt_valor_icms_subst.Text), "####0.00")
        txt_valor_total_nota.Text = Format((CDbl(txt_base_calculo_icms.Text) + CDbl(txt_valor_icms_subst.Text) + CDbl(txt_valor_frete.Text) + CDbl(txt_valor_seguro.Text) + CDbl(txt_outras_despesas.Text) + CDbl(txt_valor_total_ipi.Text) - CDbl(txt_valor_desconto.Text)), "###0.00")

    End Sub

    Private Sub dbg_produtos_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_produtos.CellContentDoubleClick

        ' Reads the row key from column 7 and looks up the stored item to get its linked sale id.
        ' If no row matches, vPesquisa1 keeps its previous value.
        vPesquisa0 = dbg_produtos(7, dbg_produtos.CurrentRow.Index).Value
        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open(Criar_Comando("Select * from nf_compra_b where id_interno = ?", vPesquisa0), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            vPesquisa1 = TBPesq.Fields("id_interno_venda").Value
        End If
        ' The volume comes from grid column 8, which holds the form value at load time, not a
        ' stored value.
        vQuantidadeVolume = dbg_produtos(8, dbg_produtos.CurrentRow.Index).Value

    End Sub

    Private Sub txt_base_icms_subst_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_base_icms_subst.KeyPress
        Dim codigo As Int16
        codigo = Asc(e.KeyChar)
        codigo = SoNumeros(codigo)
        If codigo = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The ICMS-ST base keeps three decimals but does not recompute totals, because
    ''' Calcular_Total_Nota does not use it.
    ''' </summary>
    Private Sub txt_base_icms_subst_LostFocus(sender As Object, e As EventArgs) Handles txt_base_icms_subst.LostFocus
        If txt_base_icms_subst.Text <> "" Then
            Dim valor1 As Double = CDbl(txt_base_icms_subst.Text)
            txt_base_icms_subst.Text = valor1.ToString("#0.000")
        Else
            txt_base_icms_subst.Text = "0,000"
        End If
    End Sub

    Private Sub txt_valor_icms_subst_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_icms_subst.KeyPress
        Dim codigo As Int16
        codigo = Asc(e.KeyChar)
        codigo = SoNumeros(codigo)
        If codigo = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Unlike the base, the ICMS-ST value feeds both totals, so the invoice is recomputed after
    ''' reformatting.
    ''' </summary>
    Private Sub txt_valor_icms_subst_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_icms_subst.LostFocus
        If txt_valor_icms_subst.Text <> "" Then
            Dim valor1 As Double = CDbl(txt_valor_icms_subst.Text)
            txt_valor_icms_subst.Text = valor1.ToString("#0.000")
        Else
            txt_valor_icms_subst.Text = "0,000"
        End If

        Call Calcular_Total_Nota()
    End Sub

    Private Sub txt_valor_frete_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_frete.KeyPress
        Dim codigo As Int16
        codigo = Asc(e.KeyChar)
        codigo = SoNumeros(codigo)
        If codigo = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Freight, insurance, other expenses and total IPI all follow this pattern: three decimals on
    ''' leaving the box, then a recomputation of the invoice totals.
    ''' </summary>
    Private Sub txt_valor_frete_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_frete.LostFocus
        If txt_valor_frete.Text <> "" Then
            Dim valor1 As Double = CDbl(txt_valor_frete.Text)
            txt_valor_frete.Text = valor1.ToString("#0.000")
        Else
            txt_valor_frete.Text = "0,000"
        End If

        Call Calcular_Total_Nota()
    End Sub

    Private Sub txt_valor_seguro_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_seguro.KeyPress
        Dim codigo As Int16
        codigo = Asc(e.KeyChar)
        codigo = SoNumeros(codigo)
        If codigo = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_valor_seguro_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_seguro.LostFocus
        If txt_valor_seguro.Text <> "" Then
            Dim valor1 As Double = CDbl(txt_valor_seguro.Text)
            txt_valor_seguro.Text = valor1.ToString("#0.000")
        Else
            txt_valor_seguro.Text = "0,000"
        End If

        Call Calcular_Total_Nota()
    End Sub

    Private Sub txt_outras_despesas_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_outras_despesas.KeyPress
        Dim codigo As Int16
        codigo = Asc(e.KeyChar)
        codigo = SoNumeros(codigo)
        If codigo = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_outras_despesas_LostFocus(sender As Object, e As EventArgs) Handles txt_outras_despesas.LostFocus
        If txt_outras_despesas.Text <> "" Then
            Dim valor1 As Double = CDbl(txt_outras_despesas.Text)
            txt_outras_despesas.Text = valor1.ToString("#0.000")
        Else
            txt_outras_despesas.Text = "0,000"
        End If

        Call Calcular_Total_Nota()
    End Sub

    Private Sub txt_valor_total_ipi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_total_ipi.KeyPress
        Dim codigo As Int16
        codigo = Asc(e.KeyChar)
        codigo = SoNumeros(codigo)
        If codigo = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' A value typed here lasts only until the next grid reload, which replaces it with the sum of
    ''' the items' IPI.
    ''' </summary>
    Private Sub txt_valor_total_ipi_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_total_ipi.LostFocus
        If txt_valor_total_ipi.Text <> "" Then
            Dim valor1 As Double = CDbl(txt_valor_total_ipi.Text)
            txt_valor_total_ipi.Text = valor1.ToString("#0.000")
        Else
            txt_valor_total_ipi.Text = "0,000"
        End If

        Call Calcular_Total_Nota()
    End Sub

    ''' <summary>
    ''' Clearing is left entirely to Rotina_Limpar.
    ''' </summary>
    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar()
    End Sub

End Class
