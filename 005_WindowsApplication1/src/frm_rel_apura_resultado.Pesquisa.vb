' Loads one sale and the records tied to it into this form's boxes, grids and combo lists, and
' lets the user open a single entry or exit invoice from those lists. Every query is built by
' Criar_Comando with "?" placeholders on the form's Conexao. Every query reuses the shared TB
' recordset: each section opens it, reads it and closes it before the next. Rotina_Pesquisa has to
' run first, because it fills txt_codigo_venda's dependants and the invoice combos that
' PesquisaNFE_entrada and PesquisaNFE_saida read. Running totals are kept in shared fields
' (vValor, vSoma_Total) or in the text boxes themselves.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports ADODB
Imports ADODB.CursorLocationEnum
Imports ADODB.CursorTypeEnum
Imports ADODB.LockTypeEnum

Partial Public Class frm_rel_apura_resultado
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds an ADO command on Conexao and appends one input varchar parameter for each value, in
    ''' the order given. ADO fills "?" markers by position, so the values must be passed in the same
    ''' order as the markers in vSql.
    ''' </summary>
    Private Function Criar_Comando(ByVal vSql As String, ByVal ParamArray vValores() As String) As Command
        Dim Comando As New Command
        Comando.ActiveConnection = Conexao
        Comando.CommandText = vSql
        For Each vValor_Param As String In vValores
            ' The size is at least 1, so an empty value still gets a positive varchar length.
            ' Longer values are sized to their own length.
            Comando.Parameters.Append(Comando.CreateParameter(, DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vValor_Param)), vValor_Param))
        Next
        Return Comando
    End Function

    ''' <summary>
    ''' Fills the whole form for the sale code in txt_codigo_venda, one section at a time. Later
    ''' sections read boxes that earlier ones filled: the service lookup needs
    ''' txt_codigo_atendimento, and the net value needs the parcel, index and entry boxes. With an
    ''' empty code it only moves focus back to the code box.
    ''' </summary>
    Public Sub Rotina_Pesquisa()
        If txt_codigo_venda.Text <> "" Then
            ' Any failing statement below, such as assigning a Null field to a Text property or
            ' dividing text that is not numeric, is skipped and the next line runs, so that box
            ' keeps its earlier text; the user is told at the end.
            On Error Resume Next

            'Informações Gerais
            TB = New Recordset
            ' A client-side cursor is what lets RecordCount give the real row count, which every
            ' section tests before reading fields.
            TB.CursorLocation = adUseClient
            TB.Open(Criar_Comando("Select * from venda_a where id_venda= ?", txt_codigo_venda.Text), , adOpenDynamic, adLockOptimistic)

            If TB.RecordCount > 0 Then
                ' Field values go straight into Text, so a Null field fails here and is skipped by
                ' the error handling above.
                txt_id_cliente.Text = TB.Fields("id_cliente").Value
                txt_nome_cliente.Text = TB.Fields("razao_social").Value
                txt_valor_venda_bruto.Text = Strings.Format(TB.Fields("total_geral").Value, "##0.00")
                txt_indice_financeira.Text = TB.Fields("coeficiente_cp").Value
                txt_valor_entrada.Text = Strings.Format(TB.Fields("valor_entrada").Value, "##0.00")
                txt_valor_parcela.Text = Strings.Format(TB.Fields("corrigir_valor").Value, "##0.00")
                txt_custo_adicional.Text = Strings.Format(TB.Fields("valor_custo").Value, "##0.00")
                txt_id_pagamento.Text = TB.Fields("id_fp").Value
                txt_pagamento.Text = TB.Fields("descricao_fp").Value
                txt_id_condicao_pag.Text = TB.Fields("id_cp").Value
                txt_condicao_pag.Text = TB.Fields("descricao_cp").Value

                ' An empty format string leaves the date in its default text form. The same is
                ' done for every date box below.
                dt_venda.Text = Strings.Format(TB.Fields("data_venda").Value, "")
                dt_previsao_entrega.Text = Strings.Format(TB.Fields("data_entrega").Value, "")
                dt_previsao_montagem.Text = Strings.Format(TB.Fields("data_entrega").Value, "")

                txt_id_vendedor.Text = TB.Fields("id_usuario").Value
                txt_vendedor.Text = TB.Fields("nome_usuario").Value
                txt_codigo_atendimento.Text = TB.Fields("id_atendimento").Value
                ' The net sale is the parcel value divided by the financing index, plus the entry.
                ' It reads the boxes already formatted above. For example, parcel 1100,00, index
                ' 1,10 and entry 500,00 give 1000 + 500 = 1500,00.
                txt_venda_liquida.Text = Strings.Format(CDbl(txt_valor_parcela.Text) / CDbl(txt_indice_financeira.Text) + CDbl(txt_valor_entrada.Text), "##0.00")
                txt_juros_pagos.Text = Strings.Format(TB.Fields("valor_juros").Value, "##0.00")
            End If
            TB.Close()

            'PRODUTOS ADQUIRIDOS
            dbg_produto_adquirido.Rows.Clear()

            ' TB is replaced by a fresh recordset for each section, after the previous one was
            ' closed.
            TB = New Recordset
            TB.CursorLocation = adUseClient
            TB.Open(Criar_Comando("Select * from venda_b where id_venda = ?", txt_codigo_venda.Text), , adOpenDynamic, adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                While Not TB.EOF
                    ' One grid row per venda_b item. CreateCells gives the row the grid's columns,
                    ' so cell indexes 0 to 5 follow the grid's column order.
                    Dim Linha_Produto As New DataGridViewRow
                    Linha_Produto.CreateCells(dbg_produto_adquirido)
                    Linha_Produto.Cells(0).Value = TB.Fields("codigo_produto").Value
                    Linha_Produto.Cells(1).Value = TB.Fields("quantidade").Value
                    Linha_Produto.Cells(2).Value = TB.Fields("descricao_produto").Value
                    Linha_Produto.Cells(3).Value = Strings.Format(TB.Fields("valor_final").Value, "##0.00")
                    Linha_Produto.Cells(4).Value = Strings.Format(TB.Fields("valor_custo").Value, "##0.00")
                    Linha_Produto.Cells(5).Value = TB.Fields("id_interno").Value
                    dbg_produto_adquirido.Rows.Add(Linha_Produto)
                    TB.MoveNext()
                End While
            End If
            TB.Close()


            If txt_codigo_atendimento.Text <> "" Then
                'Informações do Atendimento
                TB = New Recordset
                TB.CursorLocation = adUseClient
                TB.Open(Criar_Comando("Select * from atendimento where id_atendimento= ?", txt_codigo_atendimento.Text), , adOpenDynamic, adLockOptimistic)

                If TB.RecordCount > 0 Then
                    dt_atendimento.Text = Strings.Format(TB.Fields("data_emissao").Value, "")
                    txt_id_arquiteto.Text = TB.Fields("id_arquiteto").Value
                    txt_arquiteto.Text = TB.Fields("nome_arquiteto").Value
                    txt_conhecimento_loja.Text = TB.Fields("como_conheceu").Value
                    txt_perspectiva_investimento.Text = Strings.Format(TB.Fields("perspectiva_investimento").Value, "##0.00")
                    dt_medicao.Text = Strings.Format(TB.Fields("data_medicao").Value, "")
                    dt_apresentacao.Text = Strings.Format(TB.Fields("data_apresentacao").Value, "")
                    dt_fechamento.Text = Strings.Format(TB.Fields("data_previsao_fechamento").Value, "")
                End If
                TB.Close()
            End If

            ' vValor totals valor_total_produtos over every entry invoice of the sale. It is reset
            ' here so a previous search does not add to it.
            vValor = 0
            'NOTAS FISCAIS DE ENTRADA 
            cmb_nota_entrada.Items.Clear()
            cmb_n_nfe.Items.Clear()
            TB = New Recordset
            TB.CursorLocation = adUseClient
            TB.Open(Criar_Comando("Select * from nf_compra_a where id_venda = ?", txt_codigo_venda.Text), , adOpenDynamic, adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' A blank first entry is added only to cmb_nota_entrada. cmb_n_nfe gets the
                ' invoice numbers alone.
                cmb_nota_entrada.Items.Add("")
                While Not TB.EOF
                    cmb_nota_entrada.Items.Add(TB.Fields("numero_nf").Value)
                    cmb_n_nfe.Items.Add(TB.Fields("numero_nf").Value)
                    ' A Null value here raises an error, which is skipped, so that invoice is left
                    ' out of the total.
                    vValor += TB.Fields("valor_total_produtos").Value
                    TB.MoveNext()
                End While
            End If
            TB.Close()
            ' With no entry invoices, the box shows 0,00.
            txt_valor_nfe_entrada.Text = Strings.Format(vValor, "##0.00")

            'POS-VENDA
            cmb_pos_venda.Items.Clear()
            ' Both post-sale combos are cleared and refilled with the same ids. Only cmb_pos_venda
            ' starts with a blank.
            cmb_codigo_pos.Items.Clear()
            TB = New Recordset
            TB.CursorLocation = adUseClient
            TB.Open(Criar_Comando("Select * from pos_venda where id_venda = ?", txt_codigo_venda.Text), , adOpenDynamic, adLockOptimistic)
            If TB.RecordCount > 0 Then
                cmb_pos_venda.Items.Add("")
                While Not TB.EOF
                    cmb_pos_venda.Items.Add(TB.Fields("id_pos").Value)
                    cmb_codigo_pos.Items.Add(TB.Fields("id_pos").Value)
                    TB.MoveNext()
                End While
            End If
            TB.Close()

            'COMISSÃO DO MONTADOR
            vSoma_Total = 0
            TB = New Recordset
            TB.CursorLocation = adUseClient
            TB.Open(Criar_Comando("Select * from montagem where id_venda = ?", txt_codigo_venda.Text), , adOpenDynamic, adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                While Not TB.EOF
                    ' vSoma_Total is reset just before this loop and sums comissao over all
                    ' assembly rows of the sale.
                    vSoma_Total += TB.Fields("comissao").Value

                    TB.MoveNext()
                End While
            End If
            txt_comissao_montador.Text = Strings.Format(vSoma_Total, "##0.00")
            TB.Close()

            'ASSISTENCIA
            dbg_assistencia.Rows.Clear()
            ' The combo receives each service order id alongside the grid row holding the same id
            ' in its first column.
            cmb_codigo_assistencia.Items.Clear()
            TB = New Recordset
            TB.CursorLocation = adUseClient
            TB.Open(Criar_Comando("Select * from ordem_servico where id_venda = ?", txt_codigo_venda.Text), , adOpenDynamic, adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                While Not TB.EOF
                    ' Grid columns 0 to 7 follow the order of the fields read below.
                    Dim Linha_Assistencia As New DataGridViewRow
                    cmb_codigo_assistencia.Items.Add(TB.Fields("id_ordem").Value)
                    Linha_Assistencia.CreateCells(dbg_assistencia)
                    Linha_Assistencia.Cells(0).Value = TB.Fields("id_ordem").Value
                    Linha_Assistencia.Cells(1).Value = TB.Fields("data_emissao").Value
                    Linha_Assistencia.Cells(2).Value = TB.Fields("id_usuario").Value
                    Linha_Assistencia.Cells(3).Value = TB.Fields("produto").Value
                    Linha_Assistencia.Cells(4).Value = TB.Fields("defeito").Value
                    Linha_Assistencia.Cells(5).Value = TB.Fields("status").Value
                    Linha_Assistencia.Cells(6).Value = TB.Fields("solicitado_por").Value
                    Linha_Assistencia.Cells(7).Value = TB.Fields("observacao").Value
                    dbg_assistencia.Rows.Add(Linha_Assistencia)
                    TB.MoveNext()
                End While
            End If

            TB.Close()

            'NOTAS FISCAIS DE SAIDA 
            txt_valor_nfe_saida.Text = "0,00"
            cmb_nfe_saida.Items.Clear()
            cmb_nota_saida.Items.Clear()
            TB = New Recordset
            TB.CursorLocation = adUseClient
            TB.Open(Criar_Comando("Select * from nf_saida_a where id_venda=?", txt_codigo_venda.Text), , adOpenDynamic, adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                cmb_nfe_saida.Items.Add("")
                While Not TB.EOF
                    cmb_nfe_saida.Items.Add(TB.Fields("numero_nf").Value)
                    cmb_nota_saida.Items.Add(TB.Fields("numero_nf").Value)
                    ' The running total lives in the text box itself. Each row's value is added to
                    ' the parsed box text and formatted back, so the box ends with the sum of all
                    ' exit invoices.
                    txt_valor_nfe_saida.Text = Strings.Format(CDbl(txt_valor_nfe_saida.Text) + TB.Fields("valor_total_nota").Value, "##0.00")
                    TB.MoveNext()
                End While
            End If
            ' After this close, the tax box is set to the exit total times vAliquota_Simples
            ' percent. For example, 1000,00 at 6 gives 60,00.
            TB.Close()
            'calculo do imposto sobre a nota de saida do simples
            txt_imposto_nfe_saida.Text = Strings.Format(CDbl(txt_valor_nfe_saida.Text) * (vAliquota_Simples / 100), "##0.00")

            'CUSTO ADICIONAL
            txt_custo_adicional.Text = "0,00"
            ' The additional-cost box, first filled from venda_a above, is reset to zero just
            ' before this query. What it shows is the sum of the custo_adicional rows.
            TB = New Recordset
            TB.CursorLocation = adUseClient
            TB.Open(Criar_Comando("select * from custo_adicional_venda where id_venda = ?", txt_codigo_venda.Text), , adOpenDynamic, adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                While Not TB.EOF

                    ' Same running-total-in-the-box pattern as the exit invoices. With no rows,
                    ' the box stays at 0,00.
                    txt_custo_adicional.Text = Strings.Format(CDbl(txt_custo_adicional.Text) + TB.Fields("custo_adicional").Value, "##0.00")

                    TB.MoveNext()
                End While
            End If
            TB.Close()

            ' These two loads run after every section above and under the same error handling.
            Carregar_Perda_Produto()
            Carregar_Montagem()
            ' Err.Number is nonzero when an error raised above is still recorded at this point.
            ' The message only warns; nothing already loaded is undone.
            If Err.Number <> 0 Then MsgBox("Nem todos os dados da venda puderam ser carregados. Verifique.", vbInformation, "Informação.")
        Else
            txt_codigo_venda.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Works in two steps. First it reads the chosen entry invoice's header, then it lists that
    ''' invoice's items in dbg_entrada. The second step relies on txt_id_fornecedor, which only the
    ''' first step sets.
    ''' </summary>
    Private Sub PesquisaNFE_entrada()
        If cmb_n_nfe.Text <> "" Then
            If txt_codigo_venda.Text <> "" Then
                TB = New Recordset
                TB.CursorLocation = adUseClient
                ' The invoice number is matched together with the sale and the company chosen in
                ' frm_menu, so the same number from another sale, supplier or company is not picked.
                TB.Open(Criar_Comando("Select * from nf_compra_a where numero_nf = ? and id_venda = ? and id_empresa = ?", cmb_n_nfe.Text, txt_codigo_venda.Text, frm_menu.TXT_ID_EMPRESA.Text), , adOpenDynamic, adLockOptimistic)

                If TB.RecordCount > 0 Then
                    dt_emissao.Text = Strings.Format(TB.Fields("data_emissao").Value, "")
                    txt_chave_acesso_ent.Text = TB.Fields("chave_acesso").Value
                    txt_protocolo.Text = TB.Fields("protocolo_autorizacao").Value
                    txt_id_fornecedor.Text = TB.Fields("id_fornecedor").Value
                    txt_fornecedor.Text = TB.Fields("razao_social").Value
                    ' The invoice total is copied without the two-decimal formatting used
                    ' elsewhere.
                    txt_valor.Text = TB.Fields("valor_total_nota").Value
                Else
                    ' Emptying the supplier id makes the item query below find no match, so the
                    ' grid shows nothing for an unknown invoice.
                    txt_id_fornecedor.Text = ""
                End If
                TB.Close()
            Else
                txt_codigo_venda.Focus()
            End If
        Else
            cmb_n_nfe.Focus()
        End If

        ' The item step repeats the two emptiness checks on its own. When either box is empty, the
        ' grid is left as it was.
        If txt_codigo_venda.Text <> "" Then
            If cmb_n_nfe.Text <> "" Then

                ' Cleared only when both boxes are filled, so the items of a previous invoice are
                ' replaced, not added to.
                dbg_entrada.Rows.Clear()
                TB = New Recordset
                TB.CursorLocation = adUseClient
                ' Items are matched by invoice number and supplier. The supplier id comes from
                ' txt_id_fornecedor, which the header lookup above must fill first. If no header
                ' was found, the box is emptied and no items match.
                TB.Open(Criar_Comando("Select * from nf_compra_b where numero_nf = ? and id_fornecedor=?", cmb_n_nfe.Text, txt_id_fornecedor.Text), , adOpenDynamic, adLockOptimistic)

                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    While Not TB.EOF
                        Dim Linha As New DataGridViewRow
                        Linha.CreateCells(dbg_entrada)
                        Linha.Cells(0).Value = TB.Fields("descricao_produto").Value
                        Linha.Cells(1).Value = TB.Fields("quantidade").Value
                        Linha.Cells(2).Value = TB.Fields("valor_unitario").Value
                        Linha.Cells(3).Value = TB.Fields("valor_total").Value
                        dbg_entrada.Rows.Add(Linha)
                        TB.MoveNext()
                    End While
                End If
                TB.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same two-step pattern as PesquisaNFE_entrada, for exit invoices. The header and items are
    ''' matched by invoice number and the company from frm_menu, not by sale. The sale code only has
    ''' to be non-empty.
    ''' </summary>
    Private Sub PesquisaNFE_saida()
        If cmb_nfe_saida.Text <> "" Then
            If txt_codigo_venda.Text <> "" Then
                TB = New Recordset
                TB.CursorLocation = adUseClient
                TB.Open(Criar_Comando("Select * from nf_saida_a where numero_nf = ? and id_empresa = ?", cmb_nfe_saida.Text, frm_menu.TXT_ID_EMPRESA.Text), , adOpenDynamic, adLockOptimistic)

                If TB.RecordCount > 0 Then
                    dt_emissao.Text = Strings.Format(TB.Fields("data_emissao").Value, "")
                    ' Replaces the sum of all exit invoices built in Rotina_Pesquisa with this one
                    ' invoice's total, unformatted.
                    txt_valor_nfe_saida.Text = TB.Fields("valor_total_nota").Value
                End If
                TB.Close()
            Else
                txt_codigo_venda.Focus()
            End If
        Else
            cmb_nfe_saida.Focus()
        End If

        If txt_codigo_venda.Text <> "" Then
            If cmb_nfe_saida.Text <> "" Then

                ' The grid is emptied before refilling, so each search shows only the chosen
                ' invoice's items.
                dbg_saida.Rows.Clear()
                TB = New Recordset
                TB.CursorLocation = adUseClient
                ' Items are matched by number and company, the same keys as the header query
                ' above.
                TB.Open(Criar_Comando("Select * from nf_saida_b where numero_nf = ? and id_empresa = ?", cmb_nfe_saida.Text, frm_menu.TXT_ID_EMPRESA.Text), , adOpenDynamic, adLockOptimistic)

                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    While Not TB.EOF
                        Dim Linha As New DataGridViewRow
                        Linha.CreateCells(dbg_saida)
                        Linha.Cells(0).Value = TB.Fields("descricao_produto").Value
                        Linha.Cells(1).Value = TB.Fields("quantidade").Value
                        Linha.Cells(2).Value = TB.Fields("valor_unitario").Value
                        Linha.Cells(3).Value = TB.Fields("valor_total").Value
                        dbg_saida.Rows.Add(Linha)
                        TB.MoveNext()
                    End While
                End If
                TB.Close()
            End If
        End If
    End Sub

End Class
