' Fills the dbg_venda grid with one row per unfinished sale whose delivery date falls in the
' chosen range, and resolves combo or text entries to ids when they lose focus.
' Carregar_Grid_Montagens runs the venda_a query into the form-level recordset TB and calls
' Carregar_Grid_Dados_Venda once per record. That method reads only TB's current record and reuses
' the form-level TBPesq for each follow-up query on items, extra costs, the seller, counts and
' assembly teams. The form-level sums, VCoeficienteLiquido and vBandeira are shared state that
' each row overwrites. The LostFocus handlers also replace TB.
Imports ADODB
Imports ADODB.CursorLocationEnum
Imports ADODB.CursorTypeEnum
Imports ADODB.LockTypeEnum
Imports SyroVo.Fachada

Partial Public Class frm_pesq_gerenciamento_venda
    Inherits System.Windows.Forms.Form

    Private Sub Carregar_Grid_Montagens()


        ' The picker itself is changed, so each call moves the end date 30 more days out, e.g.
        ' 10/01 becomes 09/02, and a second call reaches 11/03.
        dt_data_final.Value = dt_data_final.Value.AddDays(30)

        If chk_entrega.Checked = True Then
            TB = New ADODB.Recordset
            TB.CursorLocation = adUseClient
            ' Dates are formatted yyyy/MM/dd so the range works as a text comparison on
            ' data_entrega. Only sales with servico_terminado 'Nao' are listed, ordered by
            ' delivery date.
            TB.Open("Select * from venda_a where servico_terminado = 'Nao' and data_entrega >= '" & Strings.Format(dt_data_inicial.Value, "yyyy/MM/dd") & "' and data_entrega <= '" & Strings.Format(dt_data_final.Value, "yyyy/MM/dd") & "' order by data_entrega", Conexao, adOpenDynamic, adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' Nothing in this loop sets vBandeira back to True, so each row built here gets
                ' the *** prefix in column 4 and EF in column 44.
                vBandeira = False
                Do While TB.EOF = False
                    Carregar_Grid_Dados_Venda()
                    TB.MoveNext()
                Loop
            End If
            ' A blank row with empty text in column 4 is added after the sales, even when no sale
            ' matched.
            Dim linha = New DataGridViewRow
            linha.CreateCells(dbg_venda)
            linha.Cells(4).Value = ""
            dbg_venda.Rows.Add(linha)
        End If

    End Sub

    ''' <summary>
    ''' Builds one grid row from TB's current record without moving TB. The caller advances the
    ''' cursor.
    ''' </summary>
    Private Sub Carregar_Grid_Dados_Venda()
        Dim linha = New DataGridViewRow
        Dim percentual1, percentual2 As String
        Dim prod_cliente As Integer = 0
        Dim prod_rev As Integer = 0
        ' Any failing step from here on leaves its cells unset and execution continues, so the row
        ' is still added at the end.
        On Error Resume Next

        ' Reset for each sale. vSoma1 and vSoma2 hold planned items' total and cost, and vSoma3
        ' and vSoma4 hold the same for non-planned items.
        vSoma1 = 0
        vSoma2 = 0
        vSoma3 = 0
        vSoma4 = 0

        ' For a cancelled sale the item loop is skipped, so the sums stay zero and column 2 stays
        ' empty.
        If TB.Fields("venda_cancelada").Value = "N" Then
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = adUseClient
            TBPesq.Open("Select * from venda_b where id_venda = '" & TB.Fields("id_venda").Value & "'", Conexao, adOpenDynamic, adLockOptimistic)
            If TBPesq.RecordCount > 0 Then

                ' The item count is kept as text. Column 2 becomes items/promob/revised, e.g. 5
                ' items, 3 with valor_promob above 2 and 1 with valor_revisado above 2 give
                ' "5/3/1".
                percentual2 = TBPesq.RecordCount
                TBPesq.MoveFirst()
                Do While TBPesq.EOF = False
                    If TBPesq.Fields("valor_promob").Value > 2 Then
                        prod_cliente = prod_cliente + 1
                    End If
                    If TBPesq.Fields("valor_revisado").Value > 2 Then
                        prod_rev = prod_rev + 1
                    End If
                    ' Items whose produto_planejado is neither "Sim" nor "Nao" are left out of all
                    ' four sums.
                    If TBPesq.Fields("produto_planejado").Value = "Sim" Then
                        vSoma1 = vSoma1 + CDbl(TBPesq.Fields("valor_total").Value)
                        vSoma2 = vSoma2 + CDbl(TBPesq.Fields("valor_custo").Value)
                    Else
                        If TBPesq.Fields("produto_planejado").Value = "Nao" Then
                            vSoma3 = vSoma3 + CDbl(TBPesq.Fields("valor_total").Value)
                            vSoma4 = vSoma4 + CDbl(TBPesq.Fields("valor_custo").Value)
                        End If
                    End If
                    TBPesq.MoveNext()
                Loop
            End If
            percentual1 = percentual2 & "/" & prod_cliente & "/" & prod_rev
        End If

        ' Net-to-gross ratio, defaulting to 1 unless both values are positive. Example: net 900 on
        ' a total of 1000 gives 0.9, so a planned total of 500 shows as 450 in column 11.
        VCoeficienteLiquido = 1
        If TB.Fields("valor_liquido_venda").Value > 0 And TB.Fields("total_geral").Value > 0 Then
            VCoeficienteLiquido = TB.Fields("valor_liquido_venda").Value / TB.Fields("total_geral").Value
        End If
        TBPesq.Close()
        linha.CreateCells(dbg_venda)
        linha.Cells(0).Value = TB.Fields("id_venda").Value
        linha.Cells(1).Value = TB.Fields("id_empresa").Value
        linha.Cells(2).Value = percentual1
        linha.Cells(3).Value = Strings.Format(TB.Fields("data_venda").Value, "dd/MM/yyyy")

        If vBandeira Then
            linha.Cells(4).Value = TB.Fields("razao_social").Value
        Else
            linha.Cells(4).Value = "***" & TB.Fields("razao_social").Value
        End If

        linha.Cells(5).Value = Strings.Format(TB.Fields("total_geral").Value, "##0.00").ToString

        linha.Cells(10).Value = Strings.Format(vSoma1, "#####0.00").ToString

        linha.Cells(11).Value = Strings.Format(vSoma1 * VCoeficienteLiquido, "##0.00").ToString

        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = adUseClient
        ' Only extra costs whose id_interno_venda is "0" are added to the planned cost, and this
        ' happens before column 12 is written.
        TBPesq.Open("Select * from custo_adicional_venda where id_venda = '" & TB.Fields("id_venda").Value & "'", Conexao, adOpenDynamic, adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            Do While TBPesq.EOF = False
                If TBPesq.Fields("id_interno_venda").Value = "0" Then
                    vSoma2 = vSoma2 + TBPesq.Fields("custo_adicional").Value
                End If
                TBPesq.MoveNext()
            Loop
        End If

        linha.Cells(12).Value = Strings.Format(vSoma2, "##0.00").ToString
        linha.Cells(15).Value = Strings.Format(vSoma3, "####0.00").ToString

        linha.Cells(16).Value = Strings.Format(vSoma3 * VCoeficienteLiquido, "##0.00").ToString

        linha.Cells(17).Value = Strings.Format(vSoma4, "###0.00").ToString


        ' The cells hold formatted strings, so these comparisons and divisions depend on
        ' late-bound conversion under the current culture. Column 13 is net planned over planned
        ' cost, computed only when the cost is above 30, e.g. 450 / 300 gives 1.50.
        If linha.Cells(12).Value > 30 And linha.Cells(10).Value > 0 Then
            linha.Cells(13).Value = Strings.Format(linha.Cells(11).Value / linha.Cells(12).Value, "##0.00")
        Else
            linha.Cells(13).Value = "0,00"
        End If
        If linha.Cells(12).Value > 30 And linha.Cells(7).Value > 0 Then
            linha.Cells(14).Value = Strings.Format(linha.Cells(11).Value / linha.Cells(7).Value, "##0.00")
        Else
            linha.Cells(14).Value = "0,00"
        End If

        ' The same ratio for non-planned items, columns 16 over 17, with the same threshold of 30.
        If linha.Cells(16).Value > 30 And linha.Cells(17).Value > 0 Then
            linha.Cells(18).Value = Strings.Format(CDbl(linha.Cells(16).Value) / CDbl(linha.Cells(17).Value), "##0.00")
        Else
            linha.Cells(18).Value = "0,00"
        End If

        ' Column 20 is net sales minus costs. Example: 450 + 180 - (300 + 100) gives 230.
        linha.Cells(20).Value = Strings.Format(CDbl(linha.Cells(11).Value) + CDbl(linha.Cells(16).Value) - (CDbl(linha.Cells(12).Value) + CDbl(linha.Cells(17).Value)), "##0.00").ToString

        linha.Cells(21).Value = Strings.Format(linha.Cells(14).Value - linha.Cells(17).Value, "##0.00").ToString

        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = adUseClient
        TBPesq.Open("Select * from usuario where id_usuario = '" & TB.Fields("id_usuario").Value & "'", Conexao, adOpenDynamic, adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            ' The commission is net sales times the seller's comissao percent, e.g. 630 at 5 gives
            ' 31.50. With no user row, column 22 stays empty and counts as 0 in the sum at column
            ' 26.
            linha.Cells(22).Value = Strings.Format((CDbl(linha.Cells(11).Value) + CDbl(linha.Cells(16).Value)) * (TBPesq.Fields("comissao").Value / 100), "##0.00").ToString
        End If

        ' Column 23 is 7% of net sales. Columns 24 and 25 are 7.43% and 3% of the gross item
        ' totals from columns 10 and 15.
        linha.Cells(23).Value = Strings.Format(((CDbl(linha.Cells(11).Value) + CDbl(linha.Cells(16).Value)) * 0.07), "##0.00").ToString

        linha.Cells(24).Value = Strings.Format(((CDbl(linha.Cells(10).Value) + CDbl(linha.Cells(15).Value)) * 0.0743), "##0.00").ToString

        linha.Cells(25).Value = Strings.Format(((CDbl(linha.Cells(10).Value) + CDbl(linha.Cells(15).Value)) * 0.03), "##0.00").ToString

        ' Column 26 totals the four deductions, and column 27 subtracts them from the margin.
        ' Example: 230 - (31.50 + 44.10 + 50.52 + 20.40) gives 83.48.
        linha.Cells(26).Value = Strings.Format((CDbl(linha.Cells(22).Value) + CDbl(linha.Cells(23).Value) + CDbl(linha.Cells(24).Value) + CDbl(linha.Cells(25).Value)), "##0.00").ToString

        linha.Cells(27).Value = Strings.Format((CDbl(linha.Cells(20).Value) - CDbl(linha.Cells(26).Value)), "##0.00").ToString

        linha.Cells(28).Value = TB.Fields("produto_chegou").Value
        linha.Cells(29).Value = TB.Fields("pedido_pago").Value
        linha.Cells(30).Value = TB.Fields("deposito").Value
        linha.Cells(31).Value = CInt(TB.Fields("volume").Value)
        linha.Cells(32).Value = TB.Fields("razao_social_empresa").Value
        linha.Cells(33).Value = TB.Fields("cheque_pre_recebido").Value
        linha.Cells(34).Value = TB.Fields("servico_terminado").Value
        linha.Cells(35).Value = TB.Fields("finalizado").Value
        linha.Cells(36).Value = TB.Fields("contrato_ok").Value
        linha.Cells(37).Value = Strings.Format(TB.Fields("data_entrega").Value, "yyyy/MM/dd")

        ' The raw item count from the first venda_b read is kept here. It stays empty for
        ' cancelled sales.
        linha.Cells(39).Value = percentual2

        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = adUseClient
        ' Columns 40 and 41 count in SQL the same conditions the item loop counted into
        ' prod_cliente and prod_rev.
        TBPesq.Open("Select * from venda_b where id_venda = '" & TB.Fields("id_venda").Value & "' and valor_promob > 2", Conexao, adOpenDynamic, adLockOptimistic)
        linha.Cells(40).Value = TBPesq.RecordCount

        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = adUseClient
        TBPesq.Open("Select * from venda_b where id_venda = '" & TB.Fields("id_venda").Value & "' and valor_revisado > 2", Conexao, adOpenDynamic, adLockOptimistic)
        linha.Cells(41).Value = TBPesq.RecordCount

        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = adUseClient
        ' Counts items whose supplier invoice number is not empty.
        TBPesq.Open("Select * from venda_b where id_venda = '" & TB.Fields("id_venda").Value & "' and numero_nf_fornecedor <> '" & "" & "'", Conexao, adOpenDynamic, adLockOptimistic)
        linha.Cells(42).Value = TBPesq.RecordCount

        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = adUseClient
        ' Counts items already marked servico_terminado 'Sim'.
        TBPesq.Open("Select * from venda_b where id_venda = '" & TB.Fields("id_venda").Value & "' and servico_terminado = '" & "Sim" & "'", Conexao, adOpenDynamic, adLockOptimistic)
        linha.Cells(43).Value = TBPesq.RecordCount

        If vBandeira = False Then
            linha.Cells(44).Value = "EF"
        End If


        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = adUseClient
        ' Counts items with a supplier volume above zero.
        TBPesq.Open("Select * from venda_b where id_venda = '" & TB.Fields("id_venda").Value & "' and volume_fornecedor > 0", Conexao, adOpenDynamic, adLockOptimistic)
        linha.Cells(45).Value = TBPesq.RecordCount


        Dim Montadores As String
        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = adUseClient
        ' Team ids are joined with a leading space each, e.g. " 3 7". Column 46 is set only when
        ' at least one montagem row exists.
        TBPesq.Open("Select * from montagem where id_venda = '" & TB.Fields("id_venda").Value & "'", Conexao, adOpenDynamic, adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            Do While TBPesq.EOF = False
                Montadores = Montadores & " " & TBPesq.Fields("id_equipe").Value
                TBPesq.MoveNext()
            Loop
            linha.Cells(46).Value = Montadores
        End If
        ' Cancelled sales are still added, and this column carries their flag.
        linha.Cells(47).Value = TB.Fields("venda_cancelada").Value

        dbg_venda.Rows.Add(linha)


    End Sub

    ''' <summary>
    ''' Clicking the combo reloads its list through Carregar_Fornecedor.
    ''' </summary>
    Private Sub cmb_razao_social_Click(sender As Object, e As EventArgs) Handles cmb_razao_social.Click
        Carregar_Fornecedor()

    End Sub

    Private Sub cmb_razao_social_LostFocus(sender As Object, e As EventArgs) Handles cmb_razao_social.LostFocus
        If cmb_razao_social.Text = "" Then
            Exit Sub
        End If

        TB = New ADODB.Recordset
        TB.CursorLocation = adUseClient
        ' Uses the same escaping as Texto_Sql. The first familia row with that exact description
        ' supplies the id. When there is no match, a message is shown and txt_id_fornecedor keeps
        ' its old value.
        TB.Open("Select * from familia where descricao_familia = '" & Replace(Replace(cmb_razao_social.Text, "\", "\\"), "'", "''") & "'", Conexao, adOpenDynamic, adLockBatchOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            txt_id_fornecedor.Text = TB.Fields("id_familia").Value

        Else
            MsgBox("Registro não encontrado.", MsgBoxStyle.Critical, "Erro.")
        End If
        TB.Close()
    End Sub

    Private Sub cmb_forma_pagto_LostFocus(sender As Object, e As EventArgs) Handles cmb_forma_pagto.LostFocus
        If cmb_forma_pagto.Text = "" Then
            Exit Sub
        End If

        TB = New ADODB.Recordset
        TB.CursorLocation = adUseClient
        ' Same lookup for payment methods. The first exact description match fills
        ' txt_forma_pagto.
        TB.Open("Select * from forma_pagamento where descricao_fp = '" & Replace(Replace(cmb_forma_pagto.Text, "\", "\\"), "'", "''") & "'", Conexao, adOpenDynamic, adLockBatchOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            txt_forma_pagto.Text = TB.Fields("id_fp").Value

        Else
            MsgBox("Registro não encontrado.", MsgBoxStyle.Critical, "Erro.")
        End If
        TB.Close()
    End Sub

    Private Sub txt_id_ambiente_LostFocus(sender As Object, e As EventArgs) Handles txt_id_ambiente.LostFocus
        If txt_id_ambiente.Text = "" Then
            Exit Sub
        End If

        TB = New ADODB.Recordset
        TB.CursorLocation = adUseClient
        ' Val followed by CInt turns "12abc" into 12 and non-numeric text into 0. When no item is
        ' found, txt_ambiente keeps its previous text without a message.
        TB.Open("Select * from venda_b where id_interno = '" & (CInt(Val(txt_id_ambiente.Text))) & "'", Conexao, adOpenDynamic, adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            txt_ambiente.Text = TB.Fields("descricao_produto").Value
        End If

    End Sub

End Class
