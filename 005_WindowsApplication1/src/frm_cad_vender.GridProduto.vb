' Manages the sales form's product grid and payment figures. The add-item button checks the header
' and item inputs, then Carregar_Grid_Produto appends a grid row built from the text boxes plus
' form-level cost, tax and commission fields. Carregar_Grid_Produtos_do_BD instead rebuilds the
' grid from the stored venda_b rows of a quote. Both paths end in Somar_Valor_Venda, which re-sums
' the grid into the total, cost and profit boxes and seeds the amount to finance that
' Calcular_Parcelamento splits into instalments. Amounts pass between steps as text in the text
' boxes and are converted implicitly, with the "0,00" literals using a comma as decimal separator.
Partial Public Class frm_cad_vender
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the down payment, instalment, amount to finance and final financed boxes from the
    ''' order total, then adds up the form-level vvalor_liquido from the due-date grid. It reads
    ''' TXT_TOTAL_GERAL, so Somar_Valor_Venda must have run first for current figures.
    ''' </summary>
    Private Sub Calcular_Parcelamento()
        Dim vValor_Arredondado As Double
        Dim vValor_Financiar_Arredondado As Double
        Dim vValor_Parcela_Arredondado As Double
        Dim vValor_Financ_Final_Arredondado As Double
        Dim vTaxa_Juros_dia As Double

        ' This payment condition code puts the whole total into the down payment and clears the
        ' instalment and financed boxes.
        If TXT_ID_CONDICAO_PAGAMENTO.Text = "000001" Then
            TXT_VALOR_ENTRADA.Text = TXT_TOTAL_GERAL.Text
            TXT_VALOR_PARCELA.Text = "0,00"
            TXT_COEFICIENTE.Text = "1,00"
            TXT_VALOR_FINANCIAR.Text = "0,00"
        Else
            ' The coefficient text is compared with numbers through implicit conversion. It only
            ' chooses a branch here and is not multiplied into any amount.
            If TXT_COEFICIENTE.Text > 0 Then
                If TXT_COEFICIENTE.Text = 1 Then
                    ' With a down payment, that payment counts as one of the instalments, so the
                    ' rest is split over quantity minus one. Example: total 1000, down payment
                    ' 100, 4 instalments gives (1000-100)/3 = 300.
                    If TXT_VALOR_ENTRADA.Text > 0 Then
                        TXT_VALOR_PARCELA.Text = (TXT_TOTAL_GERAL.Text - TXT_VALOR_ENTRADA.Text) / (TXT_QUANTIDADE_PARCELA.Text - 1)
                    Else
                        TXT_VALOR_PARCELA.Text = TXT_TOTAL_GERAL.Text / TXT_QUANTIDADE_PARCELA.Text
                    End If
                    vValor_Arredondado = TXT_VALOR_PARCELA.Text
                    ' Round-trips through a Double so the instalment shows exactly two decimals.
                    ' For example, 1000/3 is shown as 333,33 before it is used in the final value
                    ' below.
                    TXT_VALOR_PARCELA.Text = vValor_Arredondado.ToString("0.00")
                    If TXT_VALOR_ENTRADA.Text > 0 Then
                        TXT_VALOR_FINAL_FINANCIADO.Text = (TXT_VALOR_PARCELA.Text * (TXT_QUANTIDADE_PARCELA.Text - 1)) + TXT_VALOR_ENTRADA.Text
                    Else
                        ' Uses the rounded instalment, so the final value can differ from the
                        ' total. Example: 333,33 × 3 = 999,99 for a total of 1000.
                        TXT_VALOR_FINAL_FINANCIADO.Text = (TXT_VALOR_PARCELA.Text * TXT_QUANTIDADE_PARCELA.Text) + TXT_VALOR_ENTRADA.Text
                    End If
                    vValor_Financ_Final_Arredondado = TXT_VALOR_FINAL_FINANCIADO.Text
                    TXT_VALOR_FINAL_FINANCIADO.Text = (Format(TXT_VALOR_FINAL_FINANCIADO.Text, "0.00"))
                Else
                    ' The amount to finance is the total minus the down payment, rounded to two
                    ' decimals before it is split.
                    TXT_VALOR_FINANCIAR.Text = (TXT_TOTAL_GERAL.Text - TXT_VALOR_ENTRADA.Text).ToString
                    vValor_Financiar_Arredondado = TXT_VALOR_FINANCIAR.Text
                    TXT_VALOR_FINANCIAR.Text = vValor_Financiar_Arredondado.ToString("0.00")
                    ' When the first instalment field is 0, the financed value is split over
                    ' quantity minus one. A quantity of 1 splits it over that one instalment.
                    If TXT_PRIMEIRA_PARCELA.Text = 0 AndAlso TXT_QUANTIDADE_PARCELA.Text > 1 Then
                        TXT_VALOR_PARCELA.Text = TXT_VALOR_FINANCIAR.Text / (TXT_QUANTIDADE_PARCELA.Text - 1)
                    Else
                        TXT_VALOR_PARCELA.Text = TXT_VALOR_FINANCIAR.Text / TXT_QUANTIDADE_PARCELA.Text
                    End If
                    vValor_Parcela_Arredondado = TXT_VALOR_PARCELA.Text
                    TXT_VALOR_PARCELA.Text = vValor_Parcela_Arredondado.ToString("0.00")
                    If TXT_VALOR_ENTRADA.Text > 0 Then
                        TXT_VALOR_FINAL_FINANCIADO.Text = (TXT_VALOR_PARCELA.Text * (TXT_QUANTIDADE_PARCELA.Text - 1)) + TXT_VALOR_ENTRADA.Text
                    Else
                        TXT_VALOR_FINAL_FINANCIADO.Text = (TXT_VALOR_PARCELA.Text * TXT_QUANTIDADE_PARCELA.Text) + TXT_VALOR_ENTRADA.Text
                    End If
                    vValor_Financ_Final_Arredondado = TXT_VALOR_FINAL_FINANCIADO.Text
                    ' The ".00" pattern has no leading zero, so a value below one such as 0.5
                    ' shows as ",50".
                    TXT_VALOR_FINAL_FINANCIADO.Text = vValor_Financ_Final_Arredondado.ToString(".00")
                End If
            Else
                ' A coefficient of zero or less puts the order total into both down payment and
                ' instalment.
                TXT_VALOR_ENTRADA.Text = TXT_TOTAL_GERAL.Text
                TXT_VALOR_PARCELA.Text = TXT_TOTAL_GERAL.Text
            End If
        End If
        ' vvalor_liquido is form-level state rebuilt from zero on every call. Each due-date row
        ' with a positive value in column 1 adds that value minus a linear daily discount.
        vvalor_liquido = 0
        ' The monthly rate is spread over 30 days. A rate of 3 gives 0.1 per day.
        vTaxa_Juros_dia = vTaxaJuros / 30
        For b = 0 To DBG_VENCIMENTOS.RowCount - 1
            If CDbl(DBG_VENCIMENTOS.Rows(b).Cells(1).Value) > 0 Then
                Dim data1 As Date = Now
                Dim data2 As Date = DBG_VENCIMENTOS.Rows(b).Cells(2).Value
                Dim vDias_dias_desconto As Double = DateDiff(DateInterval.Day, data1, data2)

                Dim vCalculo_Desconto_Taxa = vDias_dias_desconto * vTaxa_Juros_dia
                ' The discount percent is days until due × daily rate. Example: 100 due in 30 days
                ' at 0.1 per day becomes 100 × (1 − 3/100) = 97. Past due dates give negative days
                ' and raise the value.
                Dim vsubtrai_Pecentual_Desconto As Double = CDbl(DBG_VENCIMENTOS.Rows(b).Cells(1).Value) * (1 - (vCalculo_Desconto_Taxa / 100))
                vvalor_liquido = vvalor_liquido + vsubtrai_Pecentual_Desconto
            End If
        Next
    End Sub

    ''' <summary>
    ''' Checks in this order: seller, product code, product name, family, then quantity, unit value
    ''' and item total. Each failure shows a message and focuses the field to fix, and a row is
    ''' added only when all checks pass.
    ''' </summary>
    Private Sub BT_CADASTRAR_PRODUTO_Click(sender As Object, e As EventArgs) Handles BT_CADASTRAR_PRODUTO.Click

        If TXT_ID_VENDEDOR.Text <> "" Then
            If TXT_ID_PRODUTO.Text <> "" Then
                If CMB_NOME_PRODUTO.Text <> "" Then
                    If txt_id_familia.Text <> "" Then
                        ' (Text > 0) gives a Boolean that is then compared with 0, so this branch
                        ' runs when the quantity is not greater than zero.
                        If TXT_QUANTIDADE.Text > 0 = 0 Then
                            MsgBox("Quantidade do produto não informada.", vbInformation, "Informação.")
                            TXT_QUANTIDADE.Focus()
                        ElseIf TXT_VALOR_UNITARIO.Text > 0 = 0 Then
                            MsgBox("Valor unitário do item não informado.", vbInformation, "Informação.")
                            TXT_VALOR_UNITARIO.Focus()
                        ElseIf TXT_VALOR_TOTAL.Text > 0 = 0 Then
                            MsgBox("Valor total do item não gerado.", vbInformation, "Informação")
                            ' Focus goes to the unit value, because the item total is computed
                            ' from unit value and quantity in Rotina_Calcular_Valor_Produto.
                            TXT_VALOR_UNITARIO.Focus()
                        Else
                            Carregar_Grid_Produto()
                            Limpar_Dados_Produto()
                            CMB_NOME_PRODUTO.Focus()
                        End If
                    Else
                        MsgBox("Informe a família referente a este fornecedor.", vbInformation, "Informação.")
                        cmb_familia.Focus()
                    End If
                Else
                    MsgBox("Nome do produto não encontrado.", vbInformation, "Informação.")
                    CMB_NOME_PRODUTO.Focus()
                End If
            Else
                MsgBox("Código do produto não encontrado.", vbInformation, "Informação.")
                TXT_ID_PRODUTO.Focus()
            End If
        Else
            MsgBox("Informe o vendedor que irá efetuar a venda.", vbInformation, "Informação.")
            CMB_NOME_VENDEDOR.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Builds one grid row from the item inputs and the form-level x* cost and commission fields,
    ''' then re-sums the order. Column 7 is left empty and column 23 (discount) starts at zero.
    ''' </summary>
    Private Sub Carregar_Grid_Produto()
        ' A nonzero vValor_Custo_Promob is used as the item cost. Zero makes the cost come from
        ' the product table's valor_custo. If no product matches, the cost stays 0.
        Dim vCusto_Item As Double = vValor_Custo_Promob
        If vValor_Custo_Promob = 0 Then
            ' Reuses the shared form-level TBPesq recordset and closes it before the grid is
            ' touched.
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmdPesq As New ADODB.Command
            cmdPesq.ActiveConnection = Conexao
            cmdPesq.CommandText = "Select * from produto where id_produto = ?"
            cmdPesq.Parameters.Append(cmdPesq.CreateParameter("id_produto", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, TXT_ID_PRODUTO.Text))
            TBPesq.Open(cmdPesq, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                TBPesq.MoveFirst()
                ' Also stores the cost in the form-level vCusto_promob, so other code sees the
                ' last looked-up cost.
                vCusto_promob = TBPesq.Fields("valor_custo").Value
                vCusto_Item = vCusto_promob
            End If
            TBPesq.Close()
        End If
        Dim dgvrow As New DataGridViewRow
        dgvrow.CreateCells(DBG_PRODUTOS)

        dgvrow.Cells(0).Value = TXT_ID_PRODUTO.Text
        dgvrow.Cells(1).Value = CMB_NOME_PRODUTO.Text
        dgvrow.Cells(2).Value = TXT_UM.Text
        dgvrow.Cells(3).Value = TXT_QUANTIDADE.Text
        dgvrow.Cells(4).Value = TXT_VALOR_UNITARIO.Text
        dgvrow.Cells(5).Value = TXT_VALOR_TOTAL.Text
        dgvrow.Cells(6).Value = TXT_DESCRICAO_PRODUTO.Text
        dgvrow.Cells(8).Value = vArquivo
        dgvrow.Cells(9).Value = Format(vCusto_Item, "##0.00")
        dgvrow.Cells(10).Value = Format(xMargem, "#0.00")
        dgvrow.Cells(11).Value = Format(xAliquota_ICMS, "#0.00")
        dgvrow.Cells(12).Value = Format(xValor_ICMS, "#0.00")
        dgvrow.Cells(13).Value = Format(xFrete, "#0.00")
        dgvrow.Cells(14).Value = Format(xValor_Frete, "#0.00")
        dgvrow.Cells(15).Value = Format(xOutros, "#0.00")
        dgvrow.Cells(16).Value = Format(xValor_Outros, "#0.00")
        dgvrow.Cells(17).Value = Format(xComissao_Vendedor, "#0.00")
        dgvrow.Cells(18).Value = Format(xValor_Vendedor, "#0.00")
        dgvrow.Cells(19).Value = Format(xComissao_Indicador, "#0.00")
        dgvrow.Cells(20).Value = Format(xValor_Indicador, "#0.00")
        dgvrow.Cells(21).Value = Format(xComissao_Montador, "#0.00")
        dgvrow.Cells(22).Value = Format(xValor_Montador, "#0.00")
        dgvrow.Cells(23).Value = "0,00"
        ' Column 24 gets the unit value as typed. Rows loaded from the database fill it from
        ' valor_fixo.
        dgvrow.Cells(24).Value = TXT_VALOR_UNITARIO.Text
        dgvrow.Cells(25).Value = txt_id_familia.Text
        dgvrow.Cells(26).Value = cmb_tipo_madeira.Text
        DBG_PRODUTOS.Rows.Add(dgvrow)
        ' Re-sums after every added row so the totals, cost and profit boxes include the new item.
        Somar_Valor_Venda()
    End Sub
    ''' <summary>
    ''' Replaces the grid contents with the saved item rows of the quote in TXT_ID_ORCAMENTO. Column
    ''' order matches Carregar_Grid_Produto, with margem_varejo in column 7 and nothing in column 8.
    ''' </summary>
    Private Sub Carregar_Grid_Produtos_do_BD()
        DBG_PRODUTOS.Rows.Clear()
        ' Its own recordset: each added row enters the grid, and the grid's CellEnter reuses the shared TBPesq.
        Dim TBPesq As New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim cmdPesq As New ADODB.Command
        cmdPesq.ActiveConnection = Conexao
        cmdPesq.CommandText = "Select * from venda_b where id_orcamento = ?"
        cmdPesq.Parameters.Append(cmdPesq.CreateParameter("id_orcamento", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, TXT_ID_ORCAMENTO.Text))
        TBPesq.Open(cmdPesq, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockUnspecified)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()

            Do While TBPesq.EOF = False
                ' From here to the end of the procedure a failing statement is skipped and
                ' execution goes on. A missing or unreadable column therefore leaves its cell
                ' empty instead of stopping the load.
                On Error Resume Next

                Dim dgvrow As New DataGridViewRow
                dgvrow.CreateCells(DBG_PRODUTOS)

                dgvrow.Cells(0).Value = TBPesq.Fields("codigo_produto").Value
                dgvrow.Cells(1).Value = TBPesq.Fields("descricao_produto").Value
                dgvrow.Cells(2).Value = TBPesq.Fields("codigo_um").Value
                dgvrow.Cells(3).Value = Format(TBPesq.Fields("quantidade").Value, "##0.00")
                dgvrow.Cells(4).Value = Format(TBPesq.Fields("valor_final").Value, "##0.00")
                dgvrow.Cells(5).Value = Format(TBPesq.Fields("valor_total").Value, "##0.00")
                dgvrow.Cells(6).Value = TBPesq.Fields("complemento").Value
                dgvrow.Cells(7).Value = Format(TBPesq.Fields("margem_varejo").Value, "#0.00")

                dgvrow.Cells(9).Value = Format(TBPesq.Fields("valor_promob").Value, "##0.00")
                dgvrow.Cells(10).Value = Format(TBPesq.Fields("margem_promob").Value, "##0.00")
                dgvrow.Cells(11).Value = Format(TBPesq.Fields("perc_icms").Value, "##0.00")
                dgvrow.Cells(12).Value = Format(TBPesq.Fields("vlr_icms").Value, "##0.00")

                dgvrow.Cells(13).Value = Format(TBPesq.Fields("perc_frete").Value, "##0.00")
                dgvrow.Cells(14).Value = Format(TBPesq.Fields("vlr_frete").Value, "##0.00")

                dgvrow.Cells(15).Value = Format(TBPesq.Fields("perc_outros").Value, "##0.00")
                dgvrow.Cells(16).Value = Format(TBPesq.Fields("vlr_outros").Value, "##0.00")

                dgvrow.Cells(17).Value = Format(TBPesq.Fields("perc_comissao").Value, "##0.00")
                dgvrow.Cells(18).Value = Format(TBPesq.Fields("vlr_vendedor").Value, "##0.00")

                dgvrow.Cells(19).Value = Format(TBPesq.Fields("perc_indicador").Value, "##0.00")
                dgvrow.Cells(20).Value = Format(TBPesq.Fields("vlr_indicador").Value, "##0.00")

                dgvrow.Cells(21).Value = Format(TBPesq.Fields("perc_montador").Value, "##0.00")
                dgvrow.Cells(22).Value = Format(TBPesq.Fields("vlr_montador").Value, "##0.00")
                dgvrow.Cells(23).Value = Format(TBPesq.Fields("perc_desconto").Value, "#0.00")
                dgvrow.Cells(24).Value = Format(TBPesq.Fields("valor_fixo").Value, "0.00")
                dgvrow.Cells(25).Value = TBPesq.Fields("id_familia").Value
                dgvrow.Cells(26).Value = TBPesq.Fields("tipo_madeira").Value

                DBG_PRODUTOS.Rows.Add(dgvrow)
                TBPesq.MoveNext()
            Loop
            ' Totals are only recomputed when rows were found. With none, the totals keep what
            ' Atualizar_Form_Venda has just read from the record.
            Somar_Valor_Venda()
        End If
        TBPesq.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds all order totals from the grid rows, reading cells by column name. The text boxes
    ''' themselves serve as running sums through CDbl.
    ''' </summary>
    Private Sub Somar_Valor_Venda()
        TXT_SUBTOTAL_GERAL.Text = "0,00"
        TXT_TOTAL_GERAL.Text = "0,00"


        txt_cpromob.Text = "0,00"
        txt_custo_total_pedido.Text = "0,00"
        txt_vlr_icms.Text = "0,00"
        txt_vlr_frete.Text = "0,00"
        txt_vlr_outros.Text = "0,00"
        txt_vlr_vendedor.Text = "0,00"
        txt_vlr_indicador.Text = "0,00"
        txt_vlr_montador.Text = "0,00"

        vSoma_Total = 0

        For a = 0 To DBG_PRODUTOS.RowCount - 1
            ' Example: rows with totals 100 and 50 give vSoma_Total = 150.
            vSoma_Total += DBG_PRODUTOS.Rows(a).Cells("valor_total").Value
            txt_cpromob.Text = CDbl(txt_cpromob.Text) + DBG_PRODUTOS.Rows(a).Cells("cpromob").Value
            txt_vlr_icms.Text = CDbl(txt_vlr_icms.Text) + DBG_PRODUTOS.Rows(a).Cells("vlr_icms").Value
            txt_vlr_frete.Text = CDbl(txt_vlr_frete.Text) + DBG_PRODUTOS.Rows(a).Cells("vlr_frete").Value
            txt_vlr_outros.Text = CDbl(txt_vlr_outros.Text) + DBG_PRODUTOS.Rows(a).Cells("vlr_outros").Value
            txt_vlr_vendedor.Text = CDbl(txt_vlr_vendedor.Text) + DBG_PRODUTOS.Rows(a).Cells("vlr_vendedor").Value
            txt_vlr_montador.Text = CDbl(txt_vlr_montador.Text) + DBG_PRODUTOS.Rows(a).Cells("vlr_montador").Value
            txt_vlr_indicador.Text = CDbl(txt_vlr_indicador.Text) + DBG_PRODUTOS.Rows(a).Cells("vlr_indicador").Value
        Next
        ' Order cost is the product cost plus the ICMS, freight, other, seller, referrer and
        ' assembler values. Example: 60+10+5+0+9+3+3 = 90.
        txt_custo_total_pedido.Text = Format(CDbl(txt_cpromob.Text) + CDbl(txt_vlr_icms.Text) + CDbl(txt_vlr_frete.Text) + CDbl(txt_vlr_outros.Text) + CDbl(txt_vlr_vendedor.Text) + CDbl(txt_vlr_indicador.Text) + CDbl(txt_vlr_montador.Text), "#0.00")
        TXT_SUBTOTAL_GERAL.Text = Format(vSoma_Total, "#0.00")
        ' The total is set equal to the subtotal here. TXT_DESCONTO is not applied in this step.
        TXT_TOTAL_GERAL.Text = Format(vSoma_Total, "#0.00")
        ' Profit is total minus cost. With the figures above, 150 − 90 = 60.
        txt_valor_lucro.Text = Format(TXT_TOTAL_GERAL.Text - txt_custo_total_pedido.Text, "#0.00")
        ' The whole total becomes the amount to finance, which Calcular_Parcelamento later reduces
        ' by the down payment.
        TXT_VALOR_FINANCIAR.Text = TXT_TOTAL_GERAL.Text
    End Sub

    Private Sub Rotina_Calcular_Valor_Produto()
        ' Runs only when both fields have text. Example: 2 × 12,50 gives 25,00.
        If TXT_VALOR_UNITARIO.Text <> "" And TXT_QUANTIDADE.Text <> "" Then
            TXT_VALOR_TOTAL.Text = Format(TXT_VALOR_UNITARIO.Text * TXT_QUANTIDADE.Text, "#0.00")
        End If
    End Sub

    ''' <summary>
    ''' Resets the sale header to a blank state. The emission date becomes the current moment and
    ''' the money boxes become "0,00" in the same format the totals use.
    ''' </summary>
    Private Sub Limpar_Dados_Configuracao()
        DT_DATA_EMISSAO.Value = Now()
        TXT_ID_ATENDIMENTO.Text = ""
        TXT_ID_ORCAMENTO.Text = ""
        TXT_ID_VENDA.Text = ""

        CMB_STATUS.Text = ""
        TXT_ID_VENDEDOR.Text = ""
        CMB_NOME_VENDEDOR.Text = ""
        TXT_ID_CCUSTO.Text = ""
        CMB_NOME_CCUSTO.Text = ""
        TXT_ID_FORMA_PAGAMENTO.Text = ""
        TXT_ID_FINANCEIRA.Text = ""
        TXT_ID_CONDICAO_PAGAMENTO.Text = ""
        cmb_emitir_boleto.Text = ""
        CMB_NOME_FORMA_PAGAMENTO.Text = ""
        CMB_NOME_FINANCEIRA.Text = ""
        CMB_NOME_CONDICAO_PAGAMENTO.Text = ""

        TXT_SUBTOTAL_GERAL.Text = "0,00"
        TXT_DESCONTO.Text = "0,00"
        TXT_TOTAL_GERAL.Text = "0,00"

        txt_observacao.Text = ""

        TXT_ENDERECO_ENTREGA.Text = ""
        txt_excecao.Text = ""
    End Sub

End Class
