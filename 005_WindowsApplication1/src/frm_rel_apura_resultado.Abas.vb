' Adds the sale-detail data access to the result report form. The grid loaders fill the
' product-loss and assembly grids for the sale in txt_codigo_venda, and a lookup shows the
' post-sale date. Three buttons write cost, delivery date and coefficient back. Reads are scoped
' to the company id in frm_menu.TXT_ID_EMPRESA and reuse the TB recordset on Conexao. While the
' sale code is empty the loaders do nothing, so any rows already shown stay.
Partial Public Class frm_rel_apura_resultado
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Values fill the ? placeholders in order as Unicode text of at least size 1, with Nothing
    ''' sent as an empty string, so callers pass numbers and dates already turned into text.
    ''' </summary>
    Private Function CriarComandoSql(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            Dim texto_valor As String = valor & ""
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(texto_valor), 1), texto_valor))
        Next
        Return cmd
    End Function

    Private Sub Carregar_Perda_Produto()
        If txt_codigo_venda.Text <> "" Then

            ' Clearing first stops a reload from stacking new rows on top of the previous ones.
            dbg_perda_produto.Rows.Clear()

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(CriarComandoSql("Select * from perca_produto where id_venda = ? and id_empresa = ?", txt_codigo_venda.Text, frm_menu.TXT_ID_EMPRESA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            Dim ROW As DataGridViewRow
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF
                    ROW = New DataGridViewRow
                    ' CreateCells gives the row one cell per grid column, so the indexes below
                    ' follow the grid's column order: description, quantity, user, reason.
                    ROW.CreateCells(dbg_perda_produto)

                    ROW.Cells(0).Value = TB.Fields("descricao_produto").Value
                    ROW.Cells(1).Value = TB.Fields("quantidade").Value
                    ROW.Cells(2).Value = TB.Fields("id_usuario").Value
                    ROW.Cells(3).Value = TB.Fields("motivo").Value

                    dbg_perda_produto.Rows.Add(ROW)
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
            TB.Open(CriarComandoSql("Select * from montagem where id_venda = ? and id_empresa = ?", txt_codigo_venda.Text, frm_menu.TXT_ID_EMPRESA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            Dim ROW As DataGridViewRow
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF
                    ROW = New DataGridViewRow
                    ' Cells 0 to 2 take the assembly id, team id and environment, in the grid's
                    ' column order.
                    ROW.CreateCells(dbg_montagem)

                    ROW.Cells(0).Value = TB.Fields("id_montagem").Value
                    ROW.Cells(1).Value = TB.Fields("id_equipe").Value
                    ROW.Cells(2).Value = TB.Fields("ambiente").Value

                    dbg_montagem.Rows.Add(ROW)
                    TB.MoveNext()
                Loop
            End If
            TB.Close()

        End If
    End Sub

    Private Sub cmb_n_nfe_LostFocus1(sender As Object, e As EventArgs) Handles cmb_n_nfe.LostFocus
        PesquisaNFE_entrada()
    End Sub

    Private Sub cmb_nfe_saida_LostFocus(sender As Object, e As EventArgs) Handles cmb_nfe_saida.LostFocus
        PesquisaNFE_saida()
    End Sub

    Private Sub cmb_codigo_pos_LostFocus(sender As Object, e As EventArgs) Handles cmb_codigo_pos.LostFocus
        ' With no matching post-sale record, dt_data keeps what it showed before.
        If cmb_codigo_pos.Text <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(CriarComandoSql("Select * from pos_venda where id_pos = ? and id_empresa = ?", cmb_codigo_pos.Text, frm_menu.TXT_ID_EMPRESA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


            If TB.RecordCount > 0 Then
                ' An empty format string gives the value's general text form.
                dt_data.Text = Format(TB.Fields("data_pos").Value, "")

            End If
            TB.Close()
        End If

    End Sub

    Private Sub bt_atualizar_custo_Click(sender As Object, e As EventArgs) Handles bt_atualizar_custo.Click
        ' Rows whose id_interno is blank are skipped.
        For i = 0 To dbg_produto_adquirido.RowCount - 1
            vPesquisa2 = dbg_produto_adquirido.Rows(i).Cells("id_interno").Value
            If vPesquisa2 <> "" Then

                sql = "update venda_b set valor_custo = ? where id_interno = ?"
                ' The cost is sent as text with its decimal comma turned into a point, so "12,50"
                ' becomes "12.50". The id goes through CInt and back, so "007" is sent as "7", and
                ' a non-numeric id raises an error.
                CriarComandoSql(sql, Replace(dbg_produto_adquirido.Rows(i).Cells("custo").Value, ",", "."), CStr(CInt(dbg_produto_adquirido.Rows(i).Cells("id_interno").Value))).Execute()
            End If
        Next
    End Sub


    Private Sub bt_altera_data_entrega_Click(sender As Object, e As EventArgs) Handles bt_altera_data_entrega.Click

        sql = "update venda_a set data_entrega = ? where id_venda = ?"
        ' The date is sent as text: four-digit year, then two-digit month and day, joined by
        ' hyphens.
        CriarComandoSql(sql, Format(Me.dt_previsao_entrega.Value, "yyyy-MM-dd"), Me.txt_codigo_venda.Text).Execute()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        sql = "update venda_a set coeficiente_cp = ? where id_venda = ?"
        ' A coefficient typed with a decimal comma, such as "1,035", is sent as "1.035"; the text
        ' is not otherwise checked.
        CriarComandoSql(sql, Replace(txt_indice_financeira.Text, ",", "."), Me.txt_codigo_venda.Text).Execute()
    End Sub

    Private Sub txt_codigo_venda_TextChanged(sender As Object, e As EventArgs) Handles txt_codigo_venda.TextChanged

    End Sub
End Class
