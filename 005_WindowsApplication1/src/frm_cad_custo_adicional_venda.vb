''' <summary>
''' Records extra costs charged against an existing sale and keeps the related tables in step.
''' Leaving the sale id field loads the sale header, the sale's items into dbg_itens and the sum of
''' earlier costs. Choosing a product by description fills its id and unit cost, and quantity times
''' unit cost gives the cost to add. Saving, by F2 or the save button, inserts the cost row, raises
''' the sale and item cost totals, writes a kardex movement and takes the quantity out of the
''' product's estoque_b; double-clicking a cost row reverses those updates. Queries are built as SQL
''' text with string values passed through Sql_Texto, and most routines share the recordset TB,
''' opening and closing it within one call before the next routine reuses it.
''' </summary>
Public Class frm_cad_custo_adicional_venda
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' F2 runs the same save as the button, but without the button's default of 0 for an empty
    ''' internal id, so on this path Rotina_Salvar stops at its internal id check when that field is
    ''' empty.
    ''' </summary>
    Private Sub frm_cad_custo_adicional_venda_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar_Form()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_custo_adicional_venda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is marked handled and replaced by a Tab, so it moves focus to the next control.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_custo_adicional_venda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Clearing the form already fills the cost grid once. The product list is loaded next, and
        ' the grid is filled again after the column widths are set.
        Call Rotina_Limpar_Form()
        Call Carregar_Produto()
        dbg_custo_adicional.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        ' Carregar_Grid fills cells 0 to 6 by index, so the grid needs these seven columns in this
        ' order.
        dbg_custo_adicional.Columns(0).Width = 80
        dbg_custo_adicional.Columns(1).Width = 80
        dbg_custo_adicional.Columns(2).Width = 375
        dbg_custo_adicional.Columns(3).Width = 80
        dbg_custo_adicional.Columns(4).Width = 80
        dbg_custo_adicional.Columns(5).Width = 350
        dbg_custo_adicional.Columns(6).Width = 50
        Call Carregar_Grid()
    End Sub

    ''' <summary>
    ''' Prepares a value for a single-quoted SQL literal. Nothing or DBNull give an empty string,
    ''' backslashes are doubled and single quotes are doubled; for example O'Neil\A becomes
    ''' O''Neil\\A.
    ''' </summary>
    Private Function Sql_Texto(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return Replace(Replace(CStr(valor), "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Appends every product description in alphabetical order to the combo.
    ''' cmb_descricao_LostFocus later finds the product by that exact text.
    ''' </summary>
    Private Sub Carregar_Produto()
        TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_descricao.Items.Add(TB.Fields("descricao").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Amount fields are reset to 0,00 rather than left empty, so later CDbl calls and numeric
    ''' checks receive a number. The cost grid is then reloaded for the cleared sale id.
    ''' </summary>
    Private Sub Rotina_Limpar_Form()
        txt_id_venda.Text = ""
        txt_id_interno.Text = ""
        txt_id_cliente.Text = ""
        txt_razao_cliente.Text = ""
        txt_custo_anterior.Text = "0,00"
        txt_valor_venda.Text = "0,00"
        txt_custo_adicionar.Text = "0,00"
        txt_referente.Text = ""


        txt_id_produto.Text = ""
        cmb_descricao.Text = ""
        txt_valor_unitario.Text = "0,00"
        txt_quantidade.Text = "0,00"

        chk_adicionar_na_venda.Checked = False
        Carregar_Grid()
    End Sub

    Private Sub txt_id_venda_LostFocus(sender As Object, e As EventArgs) Handles txt_id_venda.LostFocus
        If txt_id_venda.Text <> "" Then
            ' The id is padded to nine digits before the lookup; for example, 123 becomes
            ' 000000123.
            txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0")
            TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from venda_a where id_venda = '" & Sql_Texto(txt_id_venda.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                ' From here to the end of the routine, runtime errors are skipped. A null or
                ' unconvertible header value leaves its field unchanged, and the remaining steps
                ' still run.
                On Error Resume Next
                txt_id_cliente.Text = TB.Fields("id_cliente").Value & ""
                txt_razao_cliente.Text = TB.Fields("razao_social").Value & ""
                dt_data_venda.Value = TB.Fields("data_venda").Value
                txt_valor_venda.Text = Format(TB.Fields("total_geral").Value, "####0.00")
            Else
                ' An unknown sale clears the id and returns focus there, but the grid reload and
                ' the cost sum below still run, using the cleared id.
                MsgBox("Venda não encontrada.", vbInformation, "Erro.")
                txt_id_venda.Text = ""
                txt_id_venda.Focus()
            End If
            TB.Close()
            Call Carregar_Grid()

            ' The items grid is loaded only when a client id was read from the sale header.
            If txt_id_cliente.Text <> "" Then
                Call Atualizar_Grid_Ambientes()
            End If

            'buscando o custo anterior e atualizando o total/
            TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from custo_adicional_venda where id_venda = '" & Sql_Texto(txt_id_venda.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' With no cost rows txt_custo_anterior is set to zero. This sum is not
            ' filtered by company, unlike Carregar_Grid.
            If TB.RecordCount > 0 Then
                ' Adds custo_adicional over all cost rows of the sale; for example, rows of 40 and
                ' 31 show 71,00. Rotina_Salvar adds the new cost to this figure.
                vSoma_Total = 0
                TB.MoveFirst()
                Do While Not TB.EOF
                    vSoma_Total = vSoma_Total + TB.Fields("custo_adicional").Value
                    TB.MoveNext()
                Loop
                txt_custo_anterior.Text = Format(vSoma_Total, "##0.00")
            Else
                txt_custo_anterior.Text = "0,00"
            End If
            TB.Close()

        End If
    End Sub

    ''' <summary>
    ''' Lists the sale's items, with id_interno and product description, in dbg_itens. It uses its
    ''' own recordset, TBPesq, instead of TB.
    ''' </summary>
    Private Sub Atualizar_Grid_Ambientes()
        dbg_itens.Rows.Clear()
        TBPesq = New ADODB.Recordset : TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open("Select * from venda_b where id_venda = '" & Sql_Texto(txt_id_venda.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            Do While Not TBPesq.EOF
                Dim linha As New DataGridViewRow
                On Error Resume Next
                linha.CreateCells(dbg_itens)
                linha.Cells(0).Value = TBPesq.Fields("id_interno").Value
                linha.Cells(1).Value = TBPesq.Fields("descricao_produto").Value
                dbg_itens.Rows.Add(linha)
                TBPesq.MoveNext()
            Loop
        End If
        TBPesq.Close()
    End Sub
    ''' <summary>
    ''' Shows the cost rows of the current sale for the company selected in frm_menu. Column 6
    ''' carries the row's id_interno, which the double-click delete uses as its key.
    ''' </summary>
    Private Sub Carregar_Grid()
        dbg_custo_adicional.Rows.Clear()

        TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from custo_adicional_venda where id_venda = '" & Sql_Texto(txt_id_venda.Text) & "' and id_empresa = '" & Sql_Texto(frm_menu.TXT_ID_EMPRESA.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                Dim linha As New DataGridViewRow
                linha.CreateCells(dbg_custo_adicional)
                linha.Cells(0).Value = TB.Fields("quantidade").Value
                linha.Cells(1).Value = TB.Fields("id_produto").Value
                linha.Cells(2).Value = TB.Fields("descricao").Value
                linha.Cells(3).Value = Format(TB.Fields("Valor_unitario").Value, "##0.00")
                linha.Cells(4).Value = Format(TB.Fields("custo_adicional").Value, "##0.00")
                linha.Cells(5).Value = TB.Fields("referente").Value
                linha.Cells(6).Value = TB.Fields("id_interno").Value
                dbg_custo_adicional.Rows.Add(linha)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub

    Private Sub txt_custo_adicionar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_custo_adicionar.KeyPress
        Dim tecla As Int16
        tecla = Asc(e.KeyChar)
        ' The key code goes through SoNumeros; a result of 0 marks the key as handled, so it never
        ' reaches the text box.
        tecla = SoNumeros(tecla)
        If tecla = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_custo_adicionar_LostFocus(sender As Object, e As EventArgs) Handles txt_custo_adicionar.LostFocus
        If txt_custo_adicionar.Text <> "" Then
            Dim vNumero As Double
            ' Rewrites the entry with two decimals in the current culture's format; for example, 5
            ' becomes 5,00 when the comma is the decimal mark. Empty text becomes 0,00, so later
            ' CDbl calls never get empty text.
            vNumero = CDbl(txt_custo_adicionar.Text)
            txt_custo_adicionar.Text = vNumero.ToString("#0.00")
        Else
            txt_custo_adicionar.Text = "0,00"
        End If
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        ' An empty internal id is defaulted to 0, so the save passes its internal id check.
        If txt_id_interno.Text = "" Then
            txt_id_interno.Text = "0"
        End If
        Call Rotina_Salvar()
    End Sub

    ''' <summary>
    ''' Each check stops at the first failure and moves focus to the related field. After the
    ''' checks, the cost row, the sale, the item, the kardex and the product stock are all written.
    ''' </summary>
    Private Sub Rotina_Salvar()
        If txt_id_venda.Text = "" Then
            MsgBox("Informe uma venda válida.", vbInformation, "Informação.")
            txt_id_venda.Focus()
            Exit Sub
        End If

        If txt_id_interno.Text = "" Then
            MsgBox("Informe um ID Correto.", vbInformation, "Informação.")
            txt_id_interno.Focus()
            Exit Sub
        End If

        ' The text is converted to a number for this comparison, so a zero sale total stops the
        ' save.
        If txt_valor_venda.Text = 0 Then
            MsgBox("Informe um valor válido.", vbInformation, "Informação.")
            txt_valor_venda.Focus()
            Exit Sub
        End If

        If txt_referente.Text = "" Then
            MsgBox("Informe o motivo.", vbInformation, "Informação.")
            txt_referente.Focus()
            Exit Sub
        End If

        ' The same numeric check applies to the cost. Focus goes to the quantity because the cost
        ' is derived from quantity times unit price.
        If txt_custo_adicionar.Text = 0 Then
            MsgBox("Informe um valor válido.", vbInformation, "Informação.")
            txt_quantidade.Focus()
            Exit Sub
        End If

        If txt_id_produto.Text = "" Then
            MsgBox("Informe o ID do produto ou a descrição.", vbInformation, "Informação.")
            txt_id_produto.Focus()
            Exit Sub
        End If

        If cmb_descricao.Text = "" Then
            MsgBox("Informe a descrição do produto.", vbInformation, "Informação.")
            cmb_descricao.Focus()
            Exit Sub
        End If

        'adicionar o custo naquela venda

        vSoma_Total = CDbl(txt_custo_anterior.Text) + CDbl(txt_custo_adicionar.Text)
        ' Comma decimals are turned into dots for the SQL literal, for example 31,00 becomes
        ' 31.00. Numbers are sent quoted, like the text columns.
        sql = "insert into custo_adicional_venda (id_venda,custo_adicional,referente,id_produto,descricao,quantidade,valor_unitario,id_empresa,razao_social_empresa,id_interno_venda) values ('" & Sql_Texto(txt_id_venda.Text) & "','" & Sql_Texto(Replace(txt_custo_adicionar.Text, ",", ".")) & "','" & Sql_Texto(txt_referente.Text) & "', '" & Sql_Texto(txt_id_produto.Text) & "','" & Sql_Texto(cmb_descricao.Text) & "','" & Sql_Texto(Replace(txt_quantidade.Text, ",", ".")) & "','" & Sql_Texto(Replace(txt_valor_unitario.Text, ",", ".")) & "', '" & Sql_Texto(frm_menu.TXT_ID_EMPRESA.Text) & "', '" & Sql_Texto(frm_menu.CMB_RAZAO_EMPRESA.Text) & "','" & Sql_Texto(txt_id_interno.Text) & "')"
        Conexao.Execute(sql)

        ' venda_a.custo_adicional is overwritten with the previous total plus this cost, for
        ' example 40 + 31 = 71. That previous total comes from txt_custo_anterior, which is only
        ' filled when the sale id field loses focus.
        sql = "update venda_a set custo_adicional = '" & Replace(vSoma_Total, ",", ".") & "' where id_venda = '" & Sql_Texto(txt_id_venda.Text) & "'"
        Conexao.Execute(sql)

        'atualizando o custo adicional naquele ambiente
        '  venda_b

        sql = "update venda_b set valor_custo = valor_custo + '" & Replace(CDbl(txt_custo_adicionar.Text), ",", ".") & "' where id_interno = '" & Sql_Texto(txt_id_interno.Text) & "'"
        ' Unlike the sale total above, the item row chosen by txt_id_interno is incremented by the
        ' new cost.
        Conexao.Execute(sql)

        'inserindo no kardex esse produto utilizado como custo de venda
        TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The kardex row is written before estoque_b is reduced, so estoque_anterior is the stock
        ' before this use. With estoque_a 10, estoque_b 5 and quantity 2, it logs 15 before and 13
        ' after. If the product id is not found, no kardex row is written, but the stock update
        ' below still runs.
        TB.Open("Select * from produto where id_produto = '" & Sql_Texto(txt_id_produto.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            sql = "insert into kardex (id_produto,descricao,unidade_medida,quantidade,estoque_anterior,estoque_atual,data_movimento,id_documento,tipo_movimento, descricao_movimento,valor,id_empresa,razao_social_empresa) values ('" & Sql_Texto(txt_id_produto.Text) & "','" & Sql_Texto(cmb_descricao.Text) & "','" & Sql_Texto(TB.Fields("unidade_medida").Value) & "','" & Sql_Texto(Replace(txt_quantidade.Text, ",", ".")) & "', " & "'" & Replace(TB.Fields("estoque_a").Value + TB.Fields("estoque_b").Value, ",", ".") & "','" & Replace((TB.Fields("estoque_a").Value + TB.Fields("estoque_b").Value) - CDbl(txt_quantidade.Text), ",", ".") & "', " & "'" & Format(Now, "yyyy/MM/dd") & "','" & Sql_Texto(txt_id_venda.Text) & "','" & "CUSADIC" & "','" & "Cadastro de custo adicional" & "','" & Sql_Texto(Replace(txt_valor_unitario.Text, ",", ".")) & "', " & "'" & Sql_Texto(frm_menu.TXT_ID_EMPRESA.Text) & "', '" & Sql_Texto(frm_menu.CMB_RAZAO_EMPRESA.Text) & "')"
            Conexao.Execute(sql)

        End If
        TB.Close()

        'atualizar estoque no produto
        sql = "update produto set estoque_b = estoque_b - '" & Replace(CDbl(txt_quantidade.Text), ",", ".") & "' where id_produto = '" & Sql_Texto(txt_id_produto.Text) & "'"
        ' Only estoque_b is reduced by the quantity; estoque_a is left as it was.
        Conexao.Execute(sql)

        'atualizar o valor de custo dentro de venda
        If chk_adicionar_na_venda.Checked = True And txt_id_interno.Text <> "" Then
            ' With the box ticked, the sale's valor_custo also grows by this cost. The delete
            ' handler subtracts it back only if the box is ticked at that time.
            sql = "update venda_a set valor_custo = valor_custo + '" & Replace(CDbl(txt_custo_adicionar.Text), ",", ".") & "' where id_venda = '" & Sql_Texto(txt_id_venda.Text) & "'"
            Conexao.Execute(sql)
        End If

        ' Clearing resets txt_custo_anterior to 0,00, so saving another cost for the same sale
        ' needs the sale id field to lose focus again to reload the total.
        Call Rotina_Limpar_Form()
        txt_id_venda.Focus()

    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar_Form()
        txt_id_venda.Focus()
    End Sub

    Private Sub txt_quantidade_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_quantidade.KeyPress
        Dim tecla As Int16
        tecla = Asc(e.KeyChar)
        ' Same key filter as txt_custo_adicionar.
        tecla = SoNumeros(tecla)
        If tecla = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_quantidade_LostFocus(sender As Object, e As EventArgs) Handles txt_quantidade.LostFocus
        If txt_quantidade.Text <> "" Then
            Dim vNumero As Double
            vNumero = CDbl(txt_quantidade.Text)
            txt_quantidade.Text = vNumero.ToString("#0.00")
        Else
            txt_quantidade.Text = "0,00"
        End If

        'chamar a rotina de calculo do preco vezes quantidade
        Call Executar_Calculo()

    End Sub

    Private Sub txt_valor_unitario_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_unitario.KeyPress
        Dim tecla As Int16
        tecla = Asc(e.KeyChar)
        ' Same key filter as txt_custo_adicionar.
        tecla = SoNumeros(tecla)
        If tecla = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_valor_unitario_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_unitario.LostFocus
        If txt_valor_unitario.Text <> "" Then
            Dim vNumero As Double
            vNumero = CDbl(txt_valor_unitario.Text)
            txt_valor_unitario.Text = vNumero.ToString("#0.00")
        Else
            txt_valor_unitario.Text = "0,00"
        End If

        'chamar a rotina de calculo do preco vezes quantidade
        Call Executar_Calculo()
    End Sub

    Private Sub Executar_Calculo()
        ' Cost is quantity times unit price, for example 2,00 × 15,50 = 31,00, and it replaces
        ' anything typed into txt_custo_adicionar. Both inputs hold numbers because their
        ' LostFocus handlers put 0,00 in place of empty text.
        txt_custo_adicionar.Text = Format((CDbl(txt_quantidade.Text)) * CDbl(txt_valor_unitario.Text), "##0.00")
    End Sub

    Private Sub cmb_descricao_LostFocus(sender As Object, e As EventArgs) Handles cmb_descricao.LostFocus
        If cmb_descricao.Text <> "" Then
            TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The product is matched by exact description. On a match, its id is filled and its
            ' valor_custo becomes the unit price; with no match, both fields keep their values.
            ' The cost is not recomputed here.
            TB.Open("Select * from produto where descricao = '" & Sql_Texto(cmb_descricao.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_id_produto.Text = TB.Fields("id_produto").Value
                txt_valor_unitario.Text = Format(TB.Fields("valor_custo").Value, "###0.00")
            End If
            TB.Close()
        End If
    End Sub

    Private Sub dbg_custo_adicional_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_custo_adicional.CellContentDoubleClick
        ' Deletion requires txt_id_interno because the venda_b update targets that item, not a
        ' value taken from the grid row.
        If txt_id_interno.Text <> "" Then
            ' From the current row, this reads column 6 (the id_interno key), column 0 (quantity),
            ' column 1 (product id) and column 4 (cost).
            vPesquisa0 = dbg_custo_adicional.Item(6, dbg_custo_adicional.CurrentRow.Index).Value
            vQuantidade = dbg_custo_adicional.Item(0, dbg_custo_adicional.CurrentRow.Index).Value
            vPesquisa1 = dbg_custo_adicional.Item(1, dbg_custo_adicional.CurrentRow.Index).Value
            vValor = dbg_custo_adicional.Item(4, dbg_custo_adicional.CurrentRow.Index).Value
            vPesquisa2 = MsgBox("Deseja realmente excluir?", vbQuestion + vbYesNo, "Pergunta")
            If vPesquisa2 = vbYes Then
                ' After the row is deleted, the updates below reverse the save: the quantity goes
                ' back to estoque_b, and the cost is taken off the sale and item totals.
                Conexao.Execute("delete FROM custo_adicional_venda where id_interno = '" & CInt(vPesquisa0) & "'")
                'devolver este produto no estoque 
                sql = "update produto set estoque_b = estoque_b + '" & Sql_Texto(Replace(vQuantidade, ",", ".")) & "' where id_produto = '" & Sql_Texto(vPesquisa1) & "'"
                Conexao.Execute(sql)
                If chk_adicionar_na_venda.Checked = True Then
                    sql = "update venda_a set valor_custo = valor_custo - '" & Sql_Texto(Replace(vValor, ",", ".")) & "' where id_venda = '" & Sql_Texto(txt_id_venda.Text) & "'"
                    Conexao.Execute(sql)
                End If
                sql = "update venda_a set custo_adicional = custo_adicional - '" & Sql_Texto(Replace(vValor, ",", ".")) & "' where id_venda = '" & Sql_Texto(txt_id_venda.Text) & "'"
                Conexao.Execute(sql)

                ' CInt raises an error when txt_id_interno does not hold a whole number.
                sql = "update venda_b set valor_custo = valor_custo - '" & Sql_Texto(Replace(vValor, ",", ".")) & "' where id_interno = '" & CInt(txt_id_interno.Text) & "'"
                Conexao.Execute(sql)
                ' Only the cost grid is reloaded; txt_custo_anterior keeps the total it had before
                ' this delete.
                Call Carregar_Grid()
            End If
        Else
            MsgBox("Informe o valor interno do produto para exclusão.", vbInformation, "Informação.")
            txt_id_interno.Focus()
        End If
    End Sub

    Private Sub txt_id_venda_TextChanged(sender As Object, e As EventArgs) Handles txt_id_venda.TextChanged

    End Sub

    Private Sub dbg_custo_adicional_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_custo_adicional.CellContentClick

    End Sub
End Class
