' Purchase-order entry screen: the order header lives in ordem_compra_a and its item lines in
' ordem_compra_b, both keyed by order number and by the company chosen in frm_menu. Leaving the
' order-number box either takes the company's next number or loads an existing order into the form
' and grid, through Atualizar_Form_Ordem_Compra and Carregar_Grid_Ordem_Compra. Items are inserted
' under the all-zero order number and listed from there. Saving moves them onto the real number,
' rewrites them from the grid and then writes a fresh header row. The shared recordset TB,
' vPesquisa3 (which picks whose items the grid lists) and vStatus carry state between these steps,
' and Somar_Itens derives the totals from the grid whenever it is reloaded.
Partial Public Class frm_cad_ordem_compra
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each backslash and single quote so the value can sit inside a quoted SQL literal, so
    ''' "copo d'agua" becomes "copo d''agua"; appending "" first turns Nothing into an empty string.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As Object) As String
        Return Replace(Replace(valor & "", "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Runs when the order-number box loses focus and also directly from
    ''' Gerando_Numero_Ordem_Compra. Under autonumbering an empty box receives the company's next
    ''' number. In either mode a filled box is padded to nine digits and looked up, and vStatus
    ''' records whether the screen is adding ("Inclusao") or changing ("Alteracao") an order.
    ''' </summary>
    Private Sub txt_id_ordem_compra_LostFocus(sender As Object, e As EventArgs) Handles txt_id_ordem_compra.LostFocus

        If vAutonumeracao_OC = "Sim" Then

            If txt_id_ordem_compra.Text = "" Then

                vPesquisa1 = ""

                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from empresa where id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                ' The client-side cursor gives an exact RecordCount, so zero means the company has
                ' no row at all.
                If TB.RecordCount > 0 Then

                    TB.MoveFirst()

                    ' prox_oc holds the next number to hand out; when it is empty no number can be
                    ' given and the form closes.
                    If TB.Fields("prox_oc").Value <> "" Then

                        vPesquisa1 = TB.Fields("prox_oc").Value
                        ' Padded to nine digits, so prox_oc 57 gives order 000000057.
                        vPesquisa1 = vPesquisa1.PadLeft(9, "0")
                        txt_id_ordem_compra.Text = vPesquisa1

                    Else

                        MsgBox("Verifique o cadastro de empresa. Falta o número da ordem de compra. Não será possível continuar como orçamento/venda.", MsgBoxStyle.Critical, "Erro.")
                        Me.Close()
                        TB.Close()
                        Exit Sub

                    End If

                    ' The counter moves on as soon as the number is taken, before anything is
                    ' saved: 000000057 leaves prox_oc at 58, so the next empty order gets
                    ' 000000058 even if this one is never saved.
                    sql = "update empresa set prox_oc = '" & CDbl(vPesquisa1) + 1 & "' where id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'"
                    Conexao.Execute(sql)

                    vStatus = "Inclusao"

                Else

                    MsgBox("Erro no cadastro da empresa. Falta registro.", MsgBoxStyle.Critical, "Erro.")
                    Me.Close()

                End If

                TB.Close()

            Else

                ' A typed number is padded the same way, so "123" is looked up as 000000123.
                txt_id_ordem_compra.Text = txt_id_ordem_compra.Text.PadLeft(9, "0")

                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from ordem_compra_a where id_ordem_compra = '" & Texto_Sql(txt_id_ordem_compra.Text) & "'and id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If TB.RecordCount > 0 Then

                    TB.MoveFirst()

                    ' vPesquisa3 must be set before Carregar_Grid_Ordem_Compra, which lists the
                    ' items of whatever number vPesquisa3 holds.
                    Call Atualizar_Form_Ordem_Compra()
                    vPesquisa3 = txt_id_ordem_compra.Text
                    Call Carregar_Grid_Ordem_Compra()

                    vStatus = "Alteracao"

                Else

                    ' Under autonumbering an unknown number does not start a new order; the box is
                    ' emptied so that leaving it again hands out the next number.
                    MsgBox("Ordem de compra não encontrada.", MsgBoxStyle.Information, "Informação.")
                    txt_id_ordem_compra.Text = ""
                    txt_id_ordem_compra.Focus()


                End If

                TB.Close()

            End If


        ElseIf vAutonumeracao_OC = "Nao" Then

            If txt_id_ordem_compra.Text = "" Then
                ' Without autonumbering there is no number to hand out, so the user must type one.
                MsgBox("Informe uma ordem de compra para incluir ou pesquisar alguma ordem de compra.", MsgBoxStyle.MsgBoxHelp, "Informação")
            Else

                txt_id_ordem_compra.Text = txt_id_ordem_compra.Text.PadLeft(9, "0")

                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from ordem_compra_a where id_ordem_compra = '" & Texto_Sql(txt_id_ordem_compra.Text) & "' and id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If TB.RecordCount > 0 Then

                    TB.MoveFirst()

                    Call Atualizar_Form_Ordem_Compra()
                    vPesquisa3 = txt_id_ordem_compra.Text
                    Call Carregar_Grid_Ordem_Compra()

                    vStatus = "Alteracao"

                Else

                    ' Here an unknown typed number becomes the number of a new order.
                    MsgBox("Ordem de compra não encontrada. Será feita uma inclusão.", MsgBoxStyle.Information, "Informação.")
                    cmb_fornecedor.Focus()
                    vStatus = "Inclusao"
                End If

                TB.Close()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Copies the header row of the order in the box into the form's controls, with money shown to
    ''' two decimals. On Error Resume Next lets each assignment fail on its own: a field whose value
    ''' cannot go into its control, such as a Null one, leaves that control as it was while the rest
    ''' are still filled.
    ''' </summary>
    Sub Atualizar_Form_Ordem_Compra()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from ordem_compra_a where id_ordem_compra = '" & Texto_Sql(txt_id_ordem_compra.Text) & "'and id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            On Error Resume Next

            dt_data_emissao.Value = TB.Fields("data_emissao").Value
            txt_id_fornecedor.Text = TB.Fields("id_fornecedor").Value
            cmb_fornecedor.Text = TB.Fields("razao_social").Value
            txt_id_cp.Text = TB.Fields("id_cp").Value
            cmb_cp.Text = TB.Fields("descricao_cp").Value
            txt_id_fp.Text = TB.Fields("id_fp").Value
            cmb_fp.Text = TB.Fields("descricao_fp").Value
            txt_observacao.Text = TB.Fields("observacao").Value
            dt_prazo_entrega.Value = TB.Fields("prazo_entrega").Value
            cmb_frete.Text = TB.Fields("frete").Value
            txt_contato.Text = TB.Fields("contato").Value
            txt_subtotal.Text = Format(TB.Fields("sub_total").Value, "####0.00")
            txt_valor_ipi_total.Text = Format(TB.Fields("total_ipi").Value, "####0.00")
            txt_valor_frete.Text = Format(TB.Fields("total_frete").Value, "####0.00")
            txt_valor_total.Text = Format(TB.Fields("valor_total").Value, "###0.00")
            txt_requisicao_compra.Text = TB.Fields("cod_requisicao").Value
            txt_numero_pedido_fornecedor.Text = TB.Fields("numero_pedido_fornecedor").Value
            txt_id_venda.Text = TB.Fields("id_venda").Value

        End If

        TB.Close()

    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the product's id, unit, price and IPI rate from the product whose description matches
    ''' the text exactly. An unmatched description gives id 000000 with zero price and IPI, so an
    ''' item with free text still passes the id check when it is added.
    ''' </summary>
    Private Sub cmb_descricao_produto_LostFocus(sender As Object, e As EventArgs) Handles cmb_descricao_produto.LostFocus
        If cmb_descricao_produto.Text <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from produto where descricao = '" & Texto_Sql(cmb_descricao_produto.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()


                txt_id_produto.Text = TB.Fields("id_produto").Value
                txt_cod_um.Text = TB.Fields("unidade_medida").Value
                txt_valor_unitario.Text = Format(TB.Fields("valor_base").Value, "####0.00")
                txt_percentual_ipi.Text = Format(TB.Fields("mais_ipi").Value, "###0.00")

            Else

                txt_id_produto.Text = "000000"
                txt_percentual_ipi.Text = "0,00"
                txt_valor_unitario.Text = "0,00"

            End If

            TB.Close()

        End If

    End Sub

    ''' <summary>
    ''' The line total is quantity × unit price and its IPI is total × rate / 100, both to two
    ''' decimals: 3 × 10,00 gives 30,00 and, at 5%, an IPI of 1,50. The boxes' text becomes numbers
    ''' through Visual Basic's implicit conversion. When the rate is zero the IPI box is left as it
    ''' is.
    ''' </summary>
    Private Sub Calcular_Valor_Unitario()
        txt_valor_total_unitario.Text = Format(txt_quantidade_unitario.Text * txt_valor_unitario.Text, "####0.00")
        If txt_percentual_ipi.Text > 0 Then
            txt_valor_ipi_unitario.Text = Format(txt_valor_total_unitario.Text * (txt_percentual_ipi.Text / 100), "####0.00")
        End If
    End Sub

    ''' <summary>
    ''' Checks supplier, product id, description and quantity in that order and stops at the first
    ''' missing one. It then inserts the item into ordem_compra_b under the all-zero order number,
    ''' which bt_salvar_Click later moves onto the order's own number.
    ''' </summary>
    Private Sub bt_adicionar_produto_Click(sender As Object, e As EventArgs) Handles bt_adicionar_produto.Click

        If txt_id_fornecedor.Text = "" Then
            MsgBox("Informe o fornecedor para começar a incluir os produtos.", MsgBoxStyle.Information, "Informação")
            cmb_fornecedor.Focus()
            Exit Sub
        End If

        If txt_id_produto.Text = "" Then
            MsgBox("Informe o produto.", MsgBoxStyle.Information, "Informação.")
            txt_id_produto.Focus()
        Else

            If cmb_descricao_produto.Text = "" Then
                MsgBox("Informe o prouto.", MsgBoxStyle.Information, "Informação.")
                cmb_descricao_produto.Focus()
            Else

                ' The text is compared with 0 as a number, so "0" and "0,00" both count as no
                ' quantity.
                If txt_quantidade_unitario.Text = 0 Then

                    MsgBox("Informe a quantidade de produto.", MsgBoxStyle.Information, "Informação.")
                    txt_quantidade_unitario.Focus()

                Else


                    ' A total that is already filled in is kept. It is only calculated when it is
                    ' empty or zero.
                    If txt_valor_total_unitario.Text = "" OrElse txt_valor_total_unitario.Text = 0 Then

                        Call Calcular_Valor_Unitario()

                    End If

                    ' Decimal commas become points for the SQL text, so 12,5 is sent as 12.5;
                    ' numero_nf starts as 000000 and the item is marked as not delivered.
                    sql = "insert into ordem_compra_b(id_ordem_compra,id_produto,descricao_produto,unidade_medida,quantidade,valor_unitario,valor_total,numero_nf,mercadoria_entregue, aliquota_ipi,total_ipi,id_venda,id_interno_venda,complemento_produto,id_empresa,cod_requisicao,cod_requisicao_item,numero_pedido_fornecedor) values ('000000000 ','" & Texto_Sql(txt_id_produto.Text) & "','" & Texto_Sql(cmb_descricao_produto.Text) & "','" & Texto_Sql(txt_cod_um.Text) & "', '" & Texto_Sql(Replace(txt_quantidade_unitario.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_valor_unitario.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_valor_total_unitario.Text, ",", ".")) & "', '000000','Nao','" & Texto_Sql(Replace(txt_percentual_ipi.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_valor_ipi_unitario.Text, ",", ".")) & "','" & Texto_Sql(txt_id_venda.Text) & "','" & Texto_Sql(txt_id_interno_venda.Text) & "', '" & Texto_Sql(txt_complemento_produto.Text) & "','" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "','" & Texto_Sql(txt_requisicao_compra.Text) & "','" & Texto_Sql(txt_id_requisicao.Text) & "','" & Texto_Sql(txt_numero_pedido_fornecedor.Text) & "')"
                    Conexao.Execute(sql)

                    If txt_id_venda.Text <> "" Then

                        ' With a sale linked, that sale's acompanhamento row gets the order's
                        ' issue date in implantacao_projeto_real.
                        sql = "update acompanhamento set implantacao_projeto_real = '" & Format(dt_data_emissao.Value, "yyyy-MM-dd") & "' where id_venda = '" & Texto_Sql(txt_id_venda.Text) & "' and id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'"
                        Conexao.Execute(sql)

                    End If

                    If txt_id_interno_venda.Text <> "" Then
                        ' The sale item that the product is bought for records this supplier's id
                        ' and name.
                        sql = "update venda_b set id_fornecedor = '" & Texto_Sql(txt_id_fornecedor.Text) & "', razao_social = '" & Texto_Sql(cmb_fornecedor.Text) & "' where id_interno = '" & CInt(txt_id_interno_venda.Text) & "'"
                        Conexao.Execute(sql)
                    End If


                    ' Once the item fields are cleared, the grid is reloaded with the items still
                    ' under 000000000, and that reload sums the totals again.
                    Call Limpar_Form_B()

                    txt_id_produto.Focus()
                    vPesquisa3 = "000000000"
                    Call Carregar_Grid_Ordem_Compra()


                End If


            End If


        End If

    End Sub


    ''' <summary>
    ''' Refills dbg_produto with the items whose order number is vPesquisa3, putting fields into
    ''' cells by position, so the grid's column order must match these indexes. Cell 0 keeps
    ''' id_interno, which saving and deleting use to address each item, and cell 9 keeps the sale
    ''' item. The totals are recomputed at the end.
    ''' </summary>
    Sub Carregar_Grid_Ordem_Compra()

        Dim Consulta As DataGridViewRow

        dbg_produto.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from ordem_compra_b where id_ordem_compra = '" & Texto_Sql(vPesquisa3) & "' and id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            Do While Not TB.EOF

                Consulta = New DataGridViewRow()

                With Consulta

                    ' CreateCells takes the cell types from dbg_produto's columns, giving the row
                    ' one cell for each column.
                    .CreateCells(dbg_produto)

                    .Cells(0).Value = TB.Fields("id_interno").Value
                    .Cells(1).Value = TB.Fields("id_produto").Value
                    .Cells(2).Value = TB.Fields("descricao_produto").Value
                    .Cells(3).Value = TB.Fields("unidade_medida").Value
                    .Cells(4).Value = Format(TB.Fields("quantidade").Value, "###0.00")
                    .Cells(5).Value = Format(TB.Fields("valor_unitario").Value, "###0.00")
                    .Cells(6).Value = Format(TB.Fields("valor_total").Value, "###0.00")
                    .Cells(7).Value = Format(TB.Fields("aliquota_ipi").Value, "###0.00")
                    .Cells(8).Value = Format(TB.Fields("total_ipi").Value, "###0.00")
                    .Cells(9).Value = TB.Fields("id_interno_venda").Value
                    .Cells(10).Value = TB.Fields("numero_pedido_fornecedor").Value

                    dbg_produto.Rows.Add(Consulta)

                    TB.MoveNext()

                End With

            Loop

        End If

        Call Somar_Itens()

    End Sub

    ''' <summary>
    ''' Adds up the grid's valor_total and total_ipi columns into the subtotal and the IPI total,
    ''' and sets the order total to their sum. Freight is reset to 0,00 here, so a caller that wants
    ''' to keep a typed freight must restore it. Rows of 30,00 + 1,50 IPI and 20,00 + 0,00 give a
    ''' subtotal of 50,00, IPI of 1,50 and a total of 51,50; an empty grid leaves all four at 0,00.
    ''' </summary>
    Private Sub Somar_Itens()

        txt_subtotal.Text = "0,00"
        txt_valor_ipi_total.Text = "0,00"
        txt_valor_frete.Text = "0,00"
        txt_valor_total.Text = "0,00"


        For i = 0 To dbg_produto.RowCount - 1

            txt_subtotal.Text = Format(CDbl(txt_subtotal.Text) + CDbl(dbg_produto.Rows(i).Cells("valor_total").Value), "###0.00")
            txt_valor_ipi_total.Text = Format(CDbl(txt_valor_ipi_total.Text) + CDbl(dbg_produto.Rows(i).Cells("total_ipi").Value), "###0.00")

            txt_valor_total.Text = Format(CDbl(txt_subtotal.Text) + CDbl(txt_valor_ipi_total.Text) + CDbl(txt_valor_frete.Text), "###0.00")

        Next

    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar()
    End Sub

    ''' <summary>
    ''' Empties the header and item fields and returns the cursor to the order-number box.
    ''' </summary>
    Private Sub Rotina_Limpar()
        Call Limpar_Form_A()
        Call Limpar_Form_B()
        txt_id_ordem_compra.Focus()
        ' The totals follow the emptied grid, so a cleared screen shows 0,00 and not the last order's sums.
        Call Carregar_Grid_Ordem_Compra()
        dbg_produto.Rows.Clear()
        Call Somar_Itens()
    End Sub

    ''' <summary>
    ''' Makes sure the order has a number, attaches the waiting items to it, writes back each grid
    ''' row's edited quantity, prices, IPI and supplier order number, and only then writes the
    ''' header through Rotina_Salvar.
    ''' </summary>
    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click

        Dim QTD, VLRUNIT, VLRTOTAL, VLRIPI As Double

        Call Gerando_Numero_Ordem_Compra()

        ' Every item of this company still under the all-zero number is moved onto this order, once
        ' it has a number; without one they stay staged, and the save below asks for it.
        sql = "update ordem_compra_b set id_ordem_compra = '" & Texto_Sql(txt_id_ordem_compra.Text) & "' where id_ordem_compra = '000000000' and id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'"
        If txt_id_ordem_compra.Text <> "" Then Conexao.Execute(sql)

        For x = 0 To dbg_produto.RowCount - 1

            ' The cells are read into Doubles, and turning a Double back into text follows the
            ' current culture, so the comma replace below gives "12.5" for 12,5.
            QTD = dbg_produto.Rows(x).Cells("quantidade").Value
            VLRUNIT = dbg_produto.Rows(x).Cells("vlr_unit").Value
            VLRTOTAL = dbg_produto.Rows(x).Cells("valor_total").Value
            VLRIPI = dbg_produto.Rows(x).Cells("total_ipi").Value

            sql = "update ordem_compra_b set quantidade = '" & Replace(QTD, ",", ".") & "', valor_unitario = '" & Replace(VLRUNIT, ",", ".") & "',valor_total = '" & Replace(VLRTOTAL, ",", ".") & "',total_ipi = '" & Replace(VLRIPI, ",", ".") & "', numero_pedido_fornecedor = '" & Texto_Sql(dbg_produto.Rows(x).Cells(10).Value) & "' where id_interno = '" & CInt(dbg_produto.Rows(x).Cells(0).Value) & "'"
            Conexao.Execute(sql)

            ' A line with no sale item has no sale item or requisition line to mark.
            If dbg_produto.Rows(x).Cells(9).Value <> "" Then
                ' The line's total is recorded as the sale item's custo_promob, together with the
                ' supplier order number.
                sql = "update venda_b set custo_promob = '" & Replace(VLRTOTAL, ",", ".") & "', numero_pedido_fornecedor = '" & Texto_Sql(dbg_produto.Rows(x).Cells(10).Value) & "' where id_interno = '" & CInt(dbg_produto.Rows(x).Cells(9).Value) & "'"
                Conexao.Execute(sql)

                ' requisicao_compra_b rows are matched on id_ambiente against the sale item's id,
                ' marking the requisition lines for that sale item as bought.
                sql = "update requisicao_compra_b set produto_comprado = 'Sim' where id_ambiente = '" & Texto_Sql(dbg_produto.Rows(x).Cells(9).Value) & "'"
                Conexao.Execute(sql)
            End If


        Next

        Call Rotina_Salvar()

    End Sub

    ''' <summary>
    ''' Calls the order-number handler directly when the box is empty, so saving under autonumbering
    ''' takes the next number just as leaving the box would.
    ''' </summary>
    Private Sub Gerando_Numero_Ordem_Compra()
        If txt_id_ordem_compra.Text = "" Then txt_id_ordem_compra_LostFocus(txt_id_ordem_compra, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Appends one text input parameter holding valor and returns its "?" placeholder. ADO matches
    ''' parameters by position, and Visual Basic evaluates a concatenation from left to right, so
    ''' the parameters are appended in the same order as their placeholders. An empty value gets
    ''' size 1 rather than 0.
    ''' </summary>
    Private Function Parametro(ByVal cmd As ADODB.Command, ByVal valor As Object) As String
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor & "")), valor & ""))
        Return "?"
    End Function

    ''' <summary>
    ''' Rewrites the order header: any row for this number and company is deleted and a fresh one is
    ''' inserted from the form. A first save and a later change therefore take the same path, and
    ''' mercadoria_entregue starts again as 'Nao'. Totals are sent with decimal points, and the
    ''' screen is cleared once the order is written.
    ''' </summary>
    Private Sub Rotina_Salvar()
        ' Or means that either empty box stops the save before anything is deleted.
        If txt_id_ordem_compra.Text = "" Or txt_id_fornecedor.Text = "" Then
            MsgBox("Informe a ordem de compra e o fornecedor.", MsgBoxStyle.Information, "Informação.")
            Exit Sub
        End If
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "delete from ordem_compra_a where id_ordem_compra = " & Parametro(cmd, txt_id_ordem_compra.Text) & " and id_empresa = " & Parametro(cmd, frm_menu.TXT_ID_EMPRESA.Text)
        cmd.Execute()
        ' A new Command is needed because the first one still holds the delete's two parameters,
        ' which would otherwise come before the insert's.
        cmd = New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "insert into ordem_compra_a (id_ordem_compra, id_empresa, data_emissao, id_fornecedor, razao_social, id_cp, descricao_cp, id_fp, descricao_fp, observacao, prazo_entrega, frete, contato, sub_total, total_ipi, total_frete, valor_total, cod_requisicao, numero_pedido_fornecedor, id_venda, mercadoria_entregue) values (" _
            & Parametro(cmd, txt_id_ordem_compra.Text) & "," & Parametro(cmd, frm_menu.TXT_ID_EMPRESA.Text) & "," & Parametro(cmd, Format(dt_data_emissao.Value, "yyyy-MM-dd")) & "," _
            & Parametro(cmd, txt_id_fornecedor.Text) & "," & Parametro(cmd, cmb_fornecedor.Text) & "," & Parametro(cmd, txt_id_cp.Text) & "," & Parametro(cmd, cmb_cp.Text) & "," _
            & Parametro(cmd, txt_id_fp.Text) & "," & Parametro(cmd, cmb_fp.Text) & "," & Parametro(cmd, txt_observacao.Text) & "," & Parametro(cmd, Format(dt_prazo_entrega.Value, "yyyy-MM-dd")) & "," _
            & Parametro(cmd, cmb_frete.Text) & "," & Parametro(cmd, txt_contato.Text) & "," & Parametro(cmd, Replace(txt_subtotal.Text, ",", ".")) & "," & Parametro(cmd, Replace(txt_valor_ipi_total.Text, ",", ".")) & "," _
            & Parametro(cmd, Replace(txt_valor_frete.Text, ",", ".")) & "," & Parametro(cmd, Replace(txt_valor_total.Text, ",", ".")) & "," & Parametro(cmd, txt_requisicao_compra.Text) & "," _
            & Parametro(cmd, txt_numero_pedido_fornecedor.Text) & "," & Parametro(cmd, txt_id_venda.Text) & ",'Nao')"
        cmd.Execute()
        MsgBox("Ordem de compra gravada.", MsgBoxStyle.Information, "Informação.")
        Call Rotina_Limpar()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes the header and all the items of the order for this
    ''' company and clears the screen. Each table gets its own Command so that the parameters do not
    ''' pile up.
    ''' </summary>
    Private Sub Rotina_Excluir()
        If txt_id_ordem_compra.Text = "" Then Exit Sub
        If MsgBox("Deseja realmente excluir a ordem de compra?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exclusão") = MsgBoxResult.No Then Exit Sub
        For Each vTabela In {"ordem_compra_a", "ordem_compra_b"}
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "delete from " & vTabela & " where id_ordem_compra = " & Parametro(cmd, txt_id_ordem_compra.Text) & " and id_empresa = " & Parametro(cmd, frm_menu.TXT_ID_EMPRESA.Text)
            cmd.Execute()
        Next
        Call Rotina_Limpar()
    End Sub

    Private Sub rotina_Reimprimir()
        ' The report form reads the order number from the shared vPesquisa2, so it must be set
        ' before the form is shown.
        vPesquisa2 = txt_id_ordem_compra.Text
        frm_rel_ordem_compra_mostra.MdiParent = frm_menu
        frm_rel_ordem_compra_mostra.Show()
    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        Call Rotina_Excluir()
    End Sub

    Private Sub bt_reimprimir_Click(sender As Object, e As EventArgs) Handles bt_reimprimir.Click
        Call rotina_Reimprimir()
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        frm_pesq_ordem_compra.MdiParent = frm_menu
        frm_pesq_ordem_compra.Show()
    End Sub

    ''' <summary>
    ''' A double-click on a line's "excluir" cell removes that item from the order.
    ''' </summary>
    Private Sub dbg_produto_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_produto.CellContentDoubleClick
        ' A negative row index is the header row, which holds no item.
        If e.RowIndex < 0 OrElse dbg_produto.Columns(e.ColumnIndex).Name <> "excluir" Then Exit Sub
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        ' The item is addressed by its id_interno in cell 0; the grid is then rebuilt from
        ' vPesquisa3, which also recomputes the totals.
        cmd.CommandText = "delete from ordem_compra_b where id_interno = " & Parametro(cmd, dbg_produto.Rows(e.RowIndex).Cells(0).Value)
        cmd.Execute()
        Call Carregar_Grid_Ordem_Compra()
    End Sub

    ''' <summary>
    ''' The freight is added to the order's total, as the items are.
    ''' </summary>
    Private Sub txt_valor_frete_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_frete.LostFocus
        ' An emptied box counts as zero freight, and the value is then rewritten with two
        ' decimals. The total becomes subtotal + IPI + freight, so 50,00 + 1,50 + 15,00 gives
        ' 66,50.
        If txt_valor_frete.Text = "" Then txt_valor_frete.Text = "0,00"
        txt_valor_frete.Text = CDbl(txt_valor_frete.Text).ToString("#0.00")
        txt_valor_total.Text = Format(CDbl(txt_subtotal.Text) + CDbl(txt_valor_ipi_total.Text) + CDbl(txt_valor_frete.Text), "###0.00")
    End Sub

    ''' <summary>
    ''' Every sum of the order follows its items' cells when the user moves on in the grid; the freight
    ''' typed stays.
    ''' </summary>
    Private Sub dbg_produto_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_produto.CellEnter
        Dim vFrete As String = txt_valor_frete.Text
        ' Somar_Itens zeroes the freight and leaves it out of the total. Writing the typed freight
        ' back fires TextChanged, which adds it to the total again whenever it differs from 0,00.
        Call Somar_Itens()
        txt_valor_frete.Text = vFrete
    End Sub

    ''' <summary>
    ''' The total follows the freight as it is typed; leaving the box writes the freight out.
    ''' </summary>
    Private Sub txt_valor_frete_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_frete.TextChanged
        ' IsNumeric passes over partial text during typing, so "" or "-" leaves the total as it
        ' was until the text is a number.
        If IsNumeric(txt_valor_frete.Text) Then txt_valor_total.Text = Format(CDbl(txt_subtotal.Text) + CDbl(txt_valor_ipi_total.Text) + CDbl(txt_valor_frete.Text), "###0.00")
    End Sub

    ''' <summary>
    ''' The sale search (frm_cad_vendas_pesq) hands the sale chosen back to txt_id_venda.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        vNome_Formulario = "frm_cad_ordem_compra"
        frm_cad_vendas_pesq.MdiParent = frm_menu
        frm_cad_vendas_pesq.Show()
    End Sub

    ''' <summary>
    ''' The requisition search (frm_pesq_requisicao_compra) hands the requisition chosen back to
    ''' txt_requisicao_compra.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        vNome_Formulario = "frm_cad_ordem_compra"
        frm_pesq_requisicao_compra.MdiParent = frm_menu
        frm_pesq_requisicao_compra.Show()
    End Sub

    ''' <summary>
    ''' Sales are kept as nine digits and requisitions as six, so "123" is sale "000000123".
    ''' </summary>
    Private Sub txt_id_venda_LostFocus(sender As Object, e As EventArgs) Handles txt_id_venda.LostFocus
        If txt_id_venda.Text <> "" Then txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0")
    End Sub

    Private Sub txt_requisicao_compra_LostFocus(sender As Object, e As EventArgs) Handles txt_requisicao_compra.LostFocus
        If txt_requisicao_compra.Text <> "" Then txt_requisicao_compra.Text = txt_requisicao_compra.Text.PadLeft(6, "0")
    End Sub

    ''' <summary>
    ''' However a sale or a requisition gets into its box (typed, chosen in its search, loaded with the
    ''' order), its items are listed: the sale's in dbg_ambientes (id interno venda), the requisition's in
    ''' dbg_requisicao (id requisicao).
    ''' </summary>
    Private Sub txt_id_venda_TextChanged(sender As Object, e As EventArgs) Handles txt_id_venda.TextChanged
        ' The handler fires on each keystroke as well, so the list is queried again for every
        ' partial number.
        Listar_Itens(dbg_ambientes, "venda_b where id_venda = ", txt_id_venda.Text, "id_interno", "descricao_produto")
    End Sub

    Private Sub txt_requisicao_compra_TextChanged(sender As Object, e As EventArgs) Handles txt_requisicao_compra.TextChanged
        ' Requisition lines are listed with their id, quantity and description, in that cell
        ' order.
        Listar_Itens(dbg_requisicao, "requisicao_compra_b where cod_requisicao = ", txt_requisicao_compra.Text, "id_interno", "quantidade", "descricao")
    End Sub

    ''' <summary>
    ''' One row a record of "Select * from " & onde & valor, one cell a field named; none for an empty box.
    ''' Its own recordset: the order's load fills these boxes while it reads the shared TB.
    ''' </summary>
    Private Sub Listar_Itens(ByVal grade As DataGridView, ByVal onde As String, ByVal valor As String, ByVal ParamArray campos() As String)
        grade.Rows.Clear()
        If valor = "" Then Exit Sub
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        ' onde ends with "= ", so the placeholder completes the condition, as in "Select * from
        ' venda_b where id_venda = ?".
        cmd.CommandText = "Select * from " & onde & Parametro(cmd, valor)
        Dim TBPesq As New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not TBPesq.EOF
            ' Array.ConvertAll turns the field names into this record's values, one cell each, in
            ' the order the names were given. With no records EOF holds at once and the grid stays
            ' empty.
            grade.Rows.Add(Array.ConvertAll(campos, Function(c) TBPesq.Fields(c).Value))
            TBPesq.MoveNext()
        Loop
        TBPesq.Close()
    End Sub

    ''' <summary>
    ''' The requisition's item with this id becomes the item to add: its product (with the product's
    ''' unit, price and IPI), its quantity and the sale item it was asked for.
    ''' </summary>
    Private Sub txt_id_requisicao_LostFocus(sender As Object, e As EventArgs) Handles txt_id_requisicao.LostFocus, txt_id_requisicao.TextChanged
        ' This handler covers both LostFocus and TextChanged, so the lookup runs on each change of
        ' the id. The line is matched on its id and also on the requisition in
        ' txt_requisicao_compra, so a line of another requisition is not taken.
        If txt_id_requisicao.Text = "" Then Exit Sub
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from requisicao_compra_b where id_interno = " & Parametro(cmd, txt_id_requisicao.Text) & " and cod_requisicao = " & Parametro(cmd, txt_requisicao_compra.Text)
        Dim TBPesq As New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            cmb_descricao_produto.Text = TBPesq.Fields("descricao").Value
            txt_quantidade_unitario.Text = Format(TBPesq.Fields("quantidade").Value, "#0.00")
            txt_id_interno_venda.Text = TBPesq.Fields("id_ambiente").Value
            ' Calling the product handler fills the product's id, unit, price and IPI from the
            ' description just set; an unknown description gives id 000000 and zero price.
            cmb_descricao_produto_LostFocus(cmb_descricao_produto, EventArgs.Empty)
        End If
        TBPesq.Close()
    End Sub

    ''' <summary>
    ''' The supplier's order number is its items' too: the grid's cells follow the box, and saving writes
    ''' them to the order's items and their sale items.
    ''' </summary>
    Private Sub txt_numero_pedido_fornecedor_LostFocus(sender As Object, e As EventArgs) Handles txt_numero_pedido_fornecedor.LostFocus, txt_numero_pedido_fornecedor.TextChanged
        ' Because TextChanged is handled too, every keystroke rewrites the NPedForn cell of each
        ' row, replacing any value typed into a single row.
        For i = 0 To dbg_produto.RowCount - 1
            dbg_produto.Rows(i).Cells("NPedForn").Value = txt_numero_pedido_fornecedor.Text
        Next
    End Sub

End Class
