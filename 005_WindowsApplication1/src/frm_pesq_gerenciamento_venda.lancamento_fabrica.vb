' Posts factory current-account entries and runs several lookups and updates against the ADODB
' connection `Conexao`, with every query built by Criar_Comando_Consulta.
' Lancar_Conta_Corrente_Fabrica walks the rows of dbg_venda_b and, for each product with no
' conta_corrente_fabrica entry yet, carries the supplier's last saldo forward, applies the
' family's royates rate, inserts the entry and marks the item and the order as paid. Other
' handlers list a user's sales in a date range with a totals row, resolve user names to ids, and
' flag checked grid rows in the database. The recordsets TB, TBPesq and TBPesq1 and the text `sql`
' are not declared in these methods, so their state is shared across them. Button18 reads the id
' that cmb_usuario_pesq_LostFocus writes into lbl_usuario_pesq, so that lookup must run first.
Partial Public Class frm_pesq_gerenciamento_venda
    Inherits System.Windows.Forms.Form

#Region "Rotinas"
    ''' <summary>
    ''' Builds a command on Conexao in which each value of vValores becomes one positional input
    ''' parameter, bound to the ? markers in the same order. Every value is sent as varchar text, so
    ''' the database converts it to the column type.
    ''' </summary>
    Private Function Criar_Comando_Consulta(ByVal vTextoSql As String, ByVal vValores() As Object) As ADODB.Command
        Dim vComando As New ADODB.Command
        Dim vTexto As String
        vComando.ActiveConnection = Conexao
        vComando.CommandText = vTextoSql
        For Each vValor As Object In vValores
            ' Concatenating with "" turns each value into text, so an amount of 12,5 is sent as
            ' "12,5" with size 4.
            vTexto = "" & vValor
            ' Math.Max keeps the declared size at least 1, so an empty value still gets a positive
            ' varchar length.
            vComando.Parameters.Append(vComando.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, vTexto.Length), vTexto))
        Next
        Return vComando
    End Function

    Private Sub Lancar_Conta_Corrente_Fabrica()
        Dim k As Integer
        For k = 0 To dbg_venda_b.RowCount - 1
            ' The totals are reset for each row, so one product's saldo or royates never carries
            ' over to the next row.
            vsomatotalsaldo = 0
            vValorRoyates = 0
            vTaxaRoyates = 0
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Only products with no existing entry, checked by the idint column, are posted, so
            ' running this again does not add duplicate entries.
            TBPesq.Open(Criar_Comando_Consulta("Select * from conta_corrente_fabrica where id_interno_produto = ?", {dbg_venda_b.Rows(k).Cells("idint").Value}), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TBPesq.RecordCount = 0 Then
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' Cell 15 is used as id_fornecedor, and the order by id_interno makes MoveLast
                ' land on the newest entry, whose saldo is the starting balance. When the supplier
                ' has no entries, the balance starts at 0.
                TB.Open(Criar_Comando_Consulta("Select * from conta_corrente_fabrica where id_fornecedor = ? order by id_interno", {dbg_venda_b.Rows(k).Cells(15).Value}), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    TB.MoveLast()
                    vsomatotalsaldo = TB.Fields!saldo.Value
                End If
                TB.Close()
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' Cell 15 is matched here against descricao_familia. With an amount of 1000 and
                ' royates 5, vValorRoyates = 1000 * (5 / 100) = 50. When no family matches, both
                ' rate and value stay 0.
                TB.Open(Criar_Comando_Consulta("select * from familia where descricao_familia = ?", {dbg_venda_b.Rows(k).Cells(15).Value}), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    vTaxaRoyates = TB.Fields!royates.Value
                    vValorRoyates = dbg_venda_b.Rows(k).Cells(4).Value * (vTaxaRoyates / 100)
                End If
                TB.Close()
                ' Only positive amounts are posted; rows with zero or negative values in cell 4
                ' are skipped.
                If CDbl(dbg_venda_b.Rows(k).Cells(4).Value) > 0 Then

                    ' The new running balance is the previous saldo minus this debit: a saldo of
                    ' 2000 and an item of 500 gives 1500.
                    vsomatotalsaldo = vsomatotalsaldo - dbg_venda_b.Rows(k).Cells(4).Value
                    TB = New ADODB.Recordset
                    TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    ' A second check for an existing entry is made with cell 0, and the insert
                    ' below runs only when this lookup is also empty.
                    TB.Open(Criar_Comando_Consulta("select * from conta_corrente_fabrica where id_interno_produto = ?", {dbg_venda_b.Rows(k).Cells(0).Value}), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TB.RecordCount = 0 Then
                        TBPesq1 = New ADODB.Recordset
                        TBPesq1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        ' The sale header gives id_empresa and razao_social for the new entry.
                        TBPesq1.Open(Criar_Comando_Consulta("Select * from venda_a where id_venda = ?", {txt_codigo_venda.Text}), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If TBPesq1.RecordCount > 0 Then
                            TBPesq1.MoveFirst()
                        End If
                        ' Twelve placeholders are filled in the order of the value array; desconto
                        ' and credito are fixed at '0', assistencia is empty and royates_pago
                        ' starts as 'Nao'.
                        sql = "insert into conta_corrente_fabrica(id_loja,id_venda,cliente,ambiente,id_fabrica,debito,desconto,data_emissao,credito,forma_pagto,saldo,assistencia,id_fornecedor,id_interno_produto,royates,royates_pago) values (?, ?, ?, ?, ?, ?, '0', ?, '0', ?, ?, '', ?, ?, ?, 'Nao')"
                        ' Decimal commas are replaced with dots, so 1234,5 is stored as 1234.5,
                        ' and the emission date is sent as yyyy/MM/dd text.
                        Criar_Comando_Consulta(sql, {TBPesq1.Fields!id_empresa.Value, txt_codigo_venda.Text, TBPesq1.Fields!razao_social.Value, dbg_venda_b.Rows(k).Cells(2).Value, dbg_venda_b.Rows(k).Cells(3).Value, Replace(dbg_venda_b.Rows(k).Cells(4).Value, ",", "."), Format(Now, "yyyy/MM/dd"), txt_descricao_fp.Text, Replace(vsomatotalsaldo, ",", "."), dbg_venda_b.Rows(k).Cells(15).Value, dbg_venda_b.Rows(k).Cells(0).Value, Replace(vValorRoyates, ",", ".")}).Execute()
                        ' The item is marked paid only when cell 0 holds a non-zero id; CInt then
                        ' CStr sends it as plain integer text.
                        If dbg_venda_b.Rows(k).Cells(0).Value <> 0 Then
                            sql = "update venda_b set produto_pago = 'Sim' where id_interno = ?"
                            Criar_Comando_Consulta(sql, {CStr(CInt(dbg_venda_b.Rows(k).Cells(0).Value))}).Execute()
                        End If


                        ' The whole order is marked paid each time any one of its items is posted.
                        sql = "update venda_a set pedido_pago = 'Sim' where id_venda = ?"
                        Criar_Comando_Consulta(sql, {txt_codigo_venda.Text}).Execute()
                        TBPesq1.Close()
                    End If
                    TB.Close()
                End If
            End If
            TBPesq.Close()

        Next
    End Sub
#End Region
    Private Sub txt_subtotal_TextChanged(sender As Object, e As EventArgs) Handles txt_subtotal.TextChanged

    End Sub
    ''' <summary>
    ''' Runs only when a sale code is present; the code is passed through vPesquisa0, and the save
    ''' button of frm_agenda_compra_fb is hidden before it is shown.
    ''' </summary>
    Private Sub BT_FB_Click(sender As Object, e As EventArgs) Handles BT_FB.Click
        If txt_codigo_venda.Text <> "" Then
            vPesquisa0 = txt_codigo_venda.Text
            frm_agenda_compra_fb.bt_salvar.Visible = False
            frm_agenda_compra_fb.Show()
        End If
    End Sub
    Private Sub dbg_venda_b_LostFocus(sender As Object, e As EventArgs) Handles dbg_venda_b.LostFocus
    End Sub
    Private Sub dbg_venda_b_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_venda_b.CellContentClick

    End Sub
    ''' <summary>
    ''' Consultar_Cliente_Indicador runs first, then the credit client's id and name are copied into
    ''' frm_pesq_quem_indicou's labels before it is opened.
    ''' </summary>
    Private Sub Label11_Click(sender As Object, e As EventArgs) Handles Label11.Click
        Consultar_Cliente_Indicador()
        frm_pesq_quem_indicou.lbl_id_indicador.Text = txt_cliente_credito.Text
        frm_pesq_quem_indicou.lbl_nome_indicador.Text = cmb_cliente_credito.Text
        frm_pesq_quem_indicou.Show()
    End Sub
    Private Sub cmb_montador_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_montador.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Lists the chosen user's sales (orc_val = 'ven') between the two dates and sums total_geral
    ''' into vTotal and valor_liquido_venda into vComissao, which start at 0 on each click.
    ''' </summary>
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        Dim vTotal, vComissao As Double
        Dim linha As DataGridViewRow
        Dim LinhaSomaTotal As DataGridViewRow
        If cmb_usuario_pesq.Text <> "" Then
            ' Clearing the grid first keeps repeated searches from stacking rows.
            dbg_venda_vendedor.Rows.Clear()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The dates are sent as yyyy/MM/dd text, so the range includes both end dates.
            TB.Open(Criar_Comando_Consulta("Select * from venda_a where orc_val = 'ven' and id_usuario = ? and data_venda >= ? and data_venda <= ?", {lbl_usuario_pesq.Text, Format(dt_data_inicial.Value, "yyyy/MM/dd"), Format(dt_data_final.Value, "yyyy/MM/dd")}), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                While TB.EOF = False
                    linha = New DataGridViewRow
                    linha.CreateCells(dbg_venda_vendedor)
                    linha.Cells(0).Value = TB.Fields("id_venda").Value
                    linha.Cells(1).Value = Format(TB.Fields("data_venda").Value, "dd/MM/yyyy")
                    linha.Cells(2).Value = TB.Fields("razao_social").Value
                    linha.Cells(3).Value = Format(TB.Fields("total_geral").Value, "Currency")
                    linha.Cells(4).Value = Format(TB.Fields("valor_liquido_venda").Value, "Currency")
                    linha.Cells(5).Value = TB.Fields("nome_usuario").Value
                    linha.Cells(6).Value = Format(TB.Fields("data_entrega").Value, "dd/MM/yyyy")

                    vTotal = vTotal + TB.Fields("total_geral").Value
                    vComissao = vComissao + TB.Fields("valor_liquido_venda").Value
                    dbg_venda_vendedor.Rows.Add(linha)
                    TB.MoveNext()
                End While
                ' The totals row is added only when at least one sale was found, and it fills only
                ' the label, total and net cells.
                LinhaSomaTotal = New DataGridViewRow
                LinhaSomaTotal.CreateCells(dbg_venda_vendedor)
                LinhaSomaTotal.Cells(2).Value = "VALOR TOTAL"
                LinhaSomaTotal.Cells(3).Value = Format(vTotal, "Currency")
                LinhaSomaTotal.Cells(4).Value = Format(vComissao, "Currency")
                dbg_venda_vendedor.Rows.Add(LinhaSomaTotal)
            End If

            For k As Integer = 0 To dbg_venda_vendedor.RowCount - 1
                ' From here on, any error makes execution continue at the next statement, so a
                ' failure while styling a row does not stop the loop.
                On Error Resume Next
                If dbg_venda_vendedor.Rows(k).Cells(2).Value = "VALOR TOTAL" Then
                    dbg_venda_vendedor.Rows(k).Cells(12).Style.BackColor = Color.Green
                    dbg_venda_vendedor.Rows(k).Cells(12).Style.ForeColor = Color.White
                End If
            Next


        End If
    End Sub
    Private Sub cmb_usuario_pesq_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_usuario_pesq.SelectedIndexChanged
    End Sub
    ''' <summary>
    ''' Resolves the typed name to id_usuario in lbl_usuario_pesq, which the sales search uses. When
    ''' no user is found, it shows a message and returns focus to the combo.
    ''' </summary>
    Private Sub cmb_usuario_pesq_LostFocus(sender As Object, e As EventArgs) Handles cmb_usuario_pesq.LostFocus
        If cmb_usuario_pesq.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando_Consulta("Select * from usuario where nome = ?", {cmb_usuario_pesq.Text}), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                lbl_usuario_pesq.Text = TB.Fields("id_usuario").Value
            Else
                MsgBox("Usuário não encontrado.", vbInformation, "Informação.")
                cmb_usuario_pesq.Focus()
            End If
        End If
    End Sub
    Private Sub dbg_produto_planejado_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_produto_planejado.CellContentClick

    End Sub

    Private Sub dbg_requisicao_compra_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_requisicao_compra.CellContentClick

    End Sub
    Private Sub dbg_requisicao_compra_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_requisicao_compra.CellContentDoubleClick
        ' Keeps the id from column 0 of the double-clicked row in vCodigoCompra.
        vCodigoCompra = dbg_requisicao_compra(0, dbg_requisicao_compra.CurrentRow.Index).Value
    End Sub
    ''' <summary>
    ''' Marks as bought every requisicao_compra_b item whose checkbox in column 6 is ticked, using
    ''' the id in column 0.
    ''' </summary>
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        Dim k As Integer
        For k = 0 To dbg_requisicao_compra.Rows.Count - 1
            If Convert.ToBoolean(dbg_requisicao_compra.Rows(k).Cells(6).Value) = True Then
                sql = "update requisicao_compra_b set produto_comprado = 'Sim' where id_interno = ?"
                Criar_Comando_Consulta(sql, {dbg_requisicao_compra.Rows(k).Cells(0).Value}).Execute()
            End If
        Next
    End Sub

    Private Sub bt_pesquisa_assistencia_Click(sender As Object, e As EventArgs) Handles bt_pesquisa_assistencia.Click
        Carregar_Resumo_Assistencia()
    End Sub
    ''' <summary>
    ''' For each row ticked in column 7, sets numero_pedido_fornecedor to '999999' on the venda_b
    ''' item whose id is in column 5, then runs Rotina_Filtrar_Produtos.
    ''' </summary>
    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        Dim k As Integer
        For k = 0 To dbg_produto_planejado.Rows.Count - 1
            If Convert.ToBoolean(dbg_produto_planejado.Rows(k).Cells(7).Value) = True Then
                sql = "update venda_b set numero_pedido_fornecedor = '999999' where id_interno = ?"
                Criar_Comando_Consulta(sql, {dbg_produto_planejado.Rows(k).Cells(5).Value}).Execute()
            End If
        Next
        Rotina_Filtrar_Produtos()
    End Sub
    ''' <summary>
    ''' Resolves the conferente's name to id_usuario and puts it in txt_conferente when that id is
    ''' not empty. When no user matches, it shows a message.
    ''' </summary>
    Private Sub cmb_conferente_LostFocus(sender As Object, e As EventArgs) Handles cmb_conferente.LostFocus
        If cmb_conferente.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando_Consulta("Select * from usuario where nome = ?", {cmb_conferente.Text}), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' Errors in the id comparison below are skipped, and the method goes on with the
                ' next statement.
                On Error Resume Next
                If TB.Fields("id_usuario").Value <> "" Then
                    txt_conferente.Text = TB.Fields("id_usuario").Value
                End If
            Else
                MsgBox("Registro não encontrado.", vbInformation, "Erro na escolha.")
                cmb_montador.Focus()
            End If
        End If
    End Sub
End Class
