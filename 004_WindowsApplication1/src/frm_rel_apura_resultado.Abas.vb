' Fills the form's sale-related fields and grids from database tables through the shared
' connection Conexao, and writes cost, delivery-date and coefficient edits back to the sale
' tables. CriarComando builds every command, binding its values as text parameters to the "?"
' markers in order. The loading methods all reuse the form-level recordset TB: each replaces it,
' opens it with a client-side cursor, copies rows into controls and closes it before returning.
' LostFocus handlers start the lookups, so data appears when the user leaves a combo box. Item
' grids and updates are keyed on txt_codigo_venda.
Partial Public Class frm_rel_apura_resultado
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Values are appended in the order given, so the first value binds to the first "?" in texto,
    ''' the second to the next, and so on. Every value is sent as adVarChar, and the database
    ''' converts it to the column type. The declared size is the text length but never below 1, so
    ''' "" gets size 1 and "123" gets 3.
    ''' </summary>
    Private Function CriarComando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(valor), 1), valor))
        Next
        Return cmd
    End Function

    Private Sub PesquisaNFE_saida()

        '/////////////// C A R R E G A   A   c m b   P R O D U T O S
        If cmb_nfe_saida.Text <> "" Then
            If txt_codigo_venda.Text <> "" Then
                TB = New ADODB.Recordset
                ' With a client-side cursor, RecordCount holds the real row
                ' count, and the checks below rely on that count.
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' The header row is found by the invoice number typed in the combo box. Only its
                ' date and total are copied, and only when at least one row matches.
                TB.Open(CriarComando("Select * from nf_saida_a where numero_nf = ?", cmb_nfe_saida.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    dt_emissao.Text = Format(TB.Fields("data_emissao").Value, "")
                    txt_valor_nfe_saida.Text = TB.Fields("valor_total_nota").Value

                End If
                TB.Close()

            Else
                txt_codigo_venda.Focus()
            End If
        Else
            cmb_n_nfe.Focus()
        End If


        ' /// C A R R E G A   G R I D   I T E N S   --------------------------

        If txt_codigo_venda.Text <> "" Then
            If cmb_nfe_saida.Text <> "" Then
                ' The grid is cleared before loading, so leaving the combo box repeatedly replaces
                ' the item rows instead of appending copies.
                dbg_saida.Rows.Clear()
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open(CriarComando("Select * from nf_saida_b where numero_nf = ?", cmb_nfe_saida.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    ' This is the same as looping until EOF. Each pass copies one item row and
                    ' then advances the cursor.
                    Do While Not TB.EOF = True

                        Dim item As New DataGridViewRow()

                        ' CreateCells gives the new row the grid's current columns, so cell
                        ' indexes 0 to 3 follow the column order set in the designer.
                        item.CreateCells(dbg_saida)

                        item.Cells(0).Value = TB.Fields("descricao_produto").Value
                        item.Cells(1).Value = TB.Fields("quantidade").Value
                        item.Cells(2).Value = TB.Fields("valor_unitario").Value
                        item.Cells(3).Value = TB.Fields("valor_total").Value
                        dbg_saida.Rows.Add(item)
                        TB.MoveNext()
                    Loop
                End If
                TB.Close()
            End If
        End If

    End Sub
    Private Sub Carregar_Perda_Produto()

        If txt_codigo_venda.Text <> "" Then
            ' Clearing happens only when a sale code is present, so an empty code leaves the
            ' previous rows in place.
            dbg_perda_produto.Rows.Clear()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' All loss rows for the sale are loaded by its id_venda.
            TB.Open(CriarComando("Select * from perca_produto where id_venda = ?", txt_codigo_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF = True

                    Dim item As New DataGridViewRow()

                    item.CreateCells(dbg_perda_produto)

                    item.Cells(0).Value = TB.Fields("descricao_produto").Value
                    item.Cells(1).Value = TB.Fields("quantidade").Value
                    item.Cells(2).Value = TB.Fields("id_usuario").Value
                    item.Cells(3).Value = TB.Fields("motivo").Value


                    dbg_perda_produto.Rows.Add(item)
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
        End If

    End Sub
    Private Sub Carregar_Montagem()

        If txt_codigo_venda.Text <> "" Then
            dbg_montagem.Rows.Clear()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Assembly rows for the sale are loaded the same way as the loss rows, into a
            ' three-column grid.
            TB.Open(CriarComando("Select * from montagem where id_venda = ?", txt_codigo_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF = True

                    Dim item As New DataGridViewRow()

                    item.CreateCells(dbg_montagem)

                    item.Cells(0).Value = TB.Fields("id_montagem").Value
                    item.Cells(1).Value = TB.Fields("equipe").Value
                    item.Cells(2).Value = TB.Fields("ambiente").Value


                    dbg_montagem.Rows.Add(item)
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
        End If

    End Sub
    Private Sub cmb_n_nfe_LostFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_n_nfe.LostFocus
        PesquisaNFE_entrada()
    End Sub


    Private Sub cmb_nfe_saida_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_nfe_saida.LostFocus
        PesquisaNFE_saida()
    End Sub

    Private Sub cmb_codigo_pos_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_codigo_pos.LostFocus
        ' An empty code returns at once, so no query runs and dt_data keeps its earlier value.
        If cmb_codigo_pos.Text = "" Then
            Exit Sub
        End If
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(CriarComando("Select * from pos_venda where id_pos = ?", cmb_codigo_pos.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            dt_data.Text = Format(TB.Fields("data_pos").Value, "")
        End If

        TB.Close()
    End Sub

    Private Sub bt_atualizar_custo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_atualizar_custo.Click
        ' Rows whose id_interno cell is empty are skipped, and each other row sends one separate
        ' update.
        For i As Integer = 0 To dbg_produto_adquirido.RowCount - 1 Step +1
            vPesquisa2 = dbg_produto_adquirido.Rows(i).Cells("id_interno").Value
            If vPesquisa2 <> "" Then
                sql = "update venda_b set valor_custo = ? where id_interno = ?"
                ' The cost comes first and the id second, matching the two markers. The decimal
                ' comma becomes a dot, so "12,50" is sent as "12.50". The id goes through CInt and
                ' back to text, so "0042" becomes "42".
                CriarComando(sql, Replace(dbg_produto_adquirido.Rows(i).Cells("custo").Value, ",", "."), CStr(CInt(dbg_produto_adquirido.Rows(i).Cells("id_interno").Value))).Execute()
            End If
        Next

    End Sub

    Private Sub bt_altera_data_entrega_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_altera_data_entrega.Click
        sql = "update venda_a set data_entrega = ? where id_venda = ?"
        ' The picker's date is sent as year-month-day text for the sale in txt_codigo_venda.
        CriarComando(sql, Format(dt_previsao_montagem.Value, "yyyy-MM-dd"), txt_codigo_venda.Text).Execute()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        sql = "update venda_a set coeficiente_cp = ? where id_venda = ?"
        ' The index text gets the same comma-to-dot change, so "1,05" is stored as "1.05".
        CriarComando(sql, Replace(txt_indice_financeira.Text, ",", "."), txt_codigo_venda.Text).Execute()
    End Sub
End Class
