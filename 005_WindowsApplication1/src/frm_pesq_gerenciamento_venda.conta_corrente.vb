' Keeps a supplier's factory current account: entries typed on this form are written to
' conta_corrente_fabrica as debits or credits and listed as a colored statement. Lost-focus
' lookups fill the form from venda_a, conta_corrente_fabrica or usuario, and Efetuar_Soma keeps
' the total equal to subtotal minus discount. Each new entry reads the supplier's last stored
' balance, taken from the highest id_interno, and stores the running balance after its own amount.
' That balance stays consistent only if a supplier's entries are saved one after another. The
' database handlers share TB, Conexao and sql, and each lookup opens a fresh recordset into TB.
Partial Public Class frm_pesq_gerenciamento_venda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prepares text for a quoted SQL literal by doubling backslashes first and then single quotes,
    ''' so "O'Brien" becomes "O''Brien".
    ''' </summary>
    Private Function Texto_Sql(ByVal vTexto As String) As String
        Return Replace(Replace(vTexto, "\", "\\"), "'", "''")
    End Function

    Private Sub txt_id_venda_LostFocus(sender As Object, e As EventArgs) Handles txt_id_venda.LostFocus
        If txt_id_venda.Text <> "" Then

            ' Sale ids are stored nine digits wide, so "123" becomes "000000123" before the lookup
            ' and stays that way in the box.
            txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0")

            TB = New ADODB.Recordset
            ' A client-side cursor makes RecordCount hold the real row count, which the test below
            ' depends on.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from venda_a where id_venda = '" & Texto_Sql(txt_id_venda.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()

                txt_id_loja.Text = TB.Fields("id_empresa").Value
                ' The client box shows the id, a hyphen and the company name, and the debit and
                ' credit inserts store that combined text as the client.
                txt_cliente.Text = TB.Fields("id_cliente").Value & "-" & TB.Fields("razao_social").Value

            Else
                MsgBox("Código de venda não encontrado.", MsgBoxStyle.MsgBoxHelp, "Informação")

            End If
        End If

    End Sub

    Private Sub txt_subtotal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_subtotal.KeyPress
        Dim ch As Short

        ch = Asc(e.KeyChar)                         '        utilizado para pegar apenas numeros

        ' A zero result from SoNumeros marks the key as rejected.
        ch = SoNumeros(ch)

        ' Setting Handled keeps the text box from inserting the rejected character.
        If ch = 0 Then e.Handled = True

    End Sub
    Private Sub txt_subtotal_LostFocus(sender As Object, e As EventArgs) Handles txt_subtotal.LostFocus
        If txt_subtotal.Text <> "" Then
            Dim valor As Double
            ' The text is converted to Double with the current culture, so under a comma-decimal
            ' culture "12,5" becomes 12.5 and is shown again as "12,50".
            valor = txt_subtotal.Text
            txt_subtotal.Text = valor.ToString("#0.00")
        Else
            ' An empty box is reset to zero so the CDbl calls in Efetuar_Soma never get empty
            ' text.
            txt_subtotal.Text = "0,00"
        End If

        ' The total is recomputed every time the subtotal box is left.
        Efetuar_Soma()

    End Sub
    ''' <summary>
    ''' Fills blank money boxes with zero, then writes subtotal minus discount to the total, so
    ''' 100,00 with 15,00 off gives 85,00.
    ''' </summary>
    Private Sub Efetuar_Soma()
        If txt_subtotal.Text = "" Then
            txt_subtotal.Text = "0,00"
        End If

        If txt_desconto.Text = "" Then
            txt_desconto.Text = "0,00"
        End If

        txt_total.Text = Format(CDbl(txt_subtotal.Text) - CDbl(txt_desconto.Text), "##0.00")

    End Sub

    Private Sub txt_desconto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_desconto.KeyPress
        Dim ch As Short

        ch = Asc(e.KeyChar)                         '        utilizado para pegar apenas numeros

        ch = SoNumeros(ch)

        If ch = 0 Then e.Handled = True
    End Sub
    Private Sub txt_desconto_LostFocus(sender As Object, e As EventArgs) Handles txt_desconto.LostFocus
        If txt_desconto.Text <> "" Then
            Dim valor As Double
            valor = txt_desconto.Text
            txt_desconto.Text = valor.ToString("#0.00")
        Else
            txt_desconto.Text = "0,00"
        End If

        ' The discount changes the total in the same way the subtotal does.
        Efetuar_Soma()

    End Sub
    Private Sub txt_total_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_total.KeyPress
        Dim ch As Short

        ch = Asc(e.KeyChar)                         '        utilizado para pegar apenas numeros

        ch = SoNumeros(ch)

        If ch = 0 Then e.Handled = True

    End Sub
    ''' <summary>
    ''' Unlike the other two money boxes, leaving the total does not call Efetuar_Soma, so a typed
    ''' total stands until the subtotal or discount box is left again.
    ''' </summary>
    Private Sub txt_total_LostFocus(sender As Object, e As EventArgs) Handles txt_total.LostFocus
        If txt_total.Text <> "" Then
            Dim valor As Double
            valor = txt_total.Text
            txt_total.Text = valor.ToString("#0.00")
        Else
            txt_total.Text = "0,00"
        End If
    End Sub

    Private Sub bt_debito_Click(sender As Object, e As EventArgs) Handles bt_debito.Click
        ' A Double starts at 0, so a supplier with no matching familia row gets a royalty of 0.
        Dim vRoyatesv As Double

        If cmb_razao_social.Text = "" Then
            MsgBox("Escolha o fornecedor.", MsgBoxStyle.Information, "Informação.")
            cmb_razao_social.Focus()
            Exit Sub
        End If

        If txt_cliente.Text = "" Then
            MsgBox("Esta faltando o nome do cliente.", MsgBoxStyle.Information, "Informação.")
            txt_cliente.Focus()
            Exit Sub
        End If

        If txt_ambiente.Text = "" Then
            MsgBox("Esta faltando a descrição do ambiente.", MsgBoxStyle.Information, "Informação.")
            txt_ambiente.Focus()
            Exit Sub
        End If

        ' A total of zero is rejected. A negative total still passes and then raises the balance
        ' when it is subtracted.
        If CDbl(txt_total.Text) = 0 Then
            MsgBox("Informe um valor para lançamento.", MsgBoxStyle.Information, "Informação.")
            txt_total.Focus()
            Exit Sub
        End If

        ' An empty entry id means a new debit. A loaded entry only gets its factory order number
        ' rewritten.
        If txt_id_lancamento.Text = "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The royalty percentage comes from the familia row whose description matches the
            ' supplier text.
            TB.Open("select * from familia where descricao_familia = '" & Texto_Sql(cmb_razao_social.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Dim vRoyatedb As Double

                vRoyatedb = TB.Fields("royates").Value

                ' The royalty is taken from the subtotal before discount: a subtotal of 1000 at 5
                ' percent gives 50.
                vRoyatesv = CDbl(txt_subtotal.Text) * (vRoyatedb / 100)
            End If

            'Consultar o ultimo saldo existente na conta corrente fabrica do fornecedor

            vSoma_Total = 0
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from conta_corrente_fabrica where id_fornecedor = '" & Texto_Sql(cmb_razao_social.Text) & "' order by id_interno", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' Ordered by id_interno, the last row holds the latest running balance.
                TB.MoveLast()
                vSoma_Total = TB.Fields("saldo").Value
            End If

            'fim da consulta

            sql = "insert into conta_corrente_fabrica(id_loja,id_venda,cliente,ambiente,id_fabrica,debito,desconto,data_emissao,credito,forma_pagto,saldo,assistencia,id_fornecedor,royates,royates_pago) values ('" & Texto_Sql(txt_id_loja.Text) & "','" & Texto_Sql(txt_id_venda.Text) & "','" & Texto_Sql(txt_cliente.Text) & "','" & Texto_Sql(txt_ambiente.Text) & "', '" & Texto_Sql(txt_id_ped_fabrica.Text) & "','" & Replace(txt_total.Text, ",", ".") & "','" & Texto_Sql(Replace(txt_desconto.Text, ",", ".")) & "', '" & Format(dt_data_emissao.Value, "yyyy-MM-dd") & "','0.00','" & Texto_Sql(cmb_forma_pagto.Text) & "','" & Replace(CDbl(vSoma_Total - CDbl(txt_total.Text)), ",", ".") & "', '" & Texto_Sql(cmb_assistencia.Text) & "','" & Texto_Sql(cmb_razao_social.Text) & "','" & Replace(vRoyatesv, ",", ".") & "','Nao')"
            Conexao.Execute(sql)

        Else

            sql = "update conta_corrente_fabrica set id_fabrica = '" & Texto_Sql(txt_id_ped_fabrica.Text) & "' where id_interno = '" & Texto_Sql(txt_id_lancamento.Text) & "'"
            Conexao.Execute(sql)

        End If

        ' The form is cleared whether the entry was inserted or updated.
        Limpar_Form()
        cmb_razao_social.Focus()

    End Sub

    Private Sub bt_credito_Click(sender As Object, e As EventArgs) Handles bt_credito.Click
        ' Rejects zero and negative totals for a new credit, which must be a positive amount. A
        ' loaded entry only has its assistance rewritten below, so its total is not checked.
        If txt_id_lancamento.Text = "" And CDbl(txt_total.Text) > 0 = False Then
            MsgBox("Informe um valor", MsgBoxStyle.Information, "Informação.")
            Exit Sub
        End If

        If txt_id_lancamento.Text = "" Then
            'Consultar o ultimo saldo existente na conta corrente fabrica do fornecedor

            vSoma_Total = 0
            ' A credit reads the last balance in the same way as a debit, and vSoma_Total starts
            ' at 0 so a supplier with no entries starts from zero.
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from conta_corrente_fabrica where id_fornecedor = '" & Texto_Sql(cmb_razao_social.Text) & "' order by id_interno", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveLast()
                vSoma_Total = TB.Fields("saldo").Value
            End If

            'fim da consulta

            sql = "insert into conta_corrente_fabrica(id_loja,id_venda,cliente,ambiente,id_fabrica,debito,desconto,data_emissao,credito,forma_pagto,saldo,assistencia,id_fornecedor,royates,royates_pago) values ('" & Texto_Sql(txt_id_loja.Text) & "','" & Texto_Sql(txt_id_venda.Text) & "','" & Texto_Sql(txt_cliente.Text) & "','" & Texto_Sql(txt_ambiente.Text) & "', '" & Texto_Sql(txt_id_ped_fabrica.Text) & "','0.00','0.00', '" & Format(dt_data_emissao.Value, "yyyy-MM-dd") & "','" & Replace(txt_total.Text, ",", ".") & "','" & Texto_Sql(cmb_forma_pagto.Text) & "','" & Replace(CDbl(vSoma_Total + CDbl(txt_total.Text)), ",", ".") & "', '" & Texto_Sql(cmb_assistencia.Text) & "','" & Texto_Sql(cmb_razao_social.Text) & "','0','Sim')"

            Conexao.Execute(sql)

            ' atualizar status de pagto as ambientes

            If txt_id_ambiente.Text <> "" Then
                ' The room is marked paid only when a room id was given. Non-numeric text reads
                ' as 0, which no room has.
                sql = "update venda_b set produto_pago = 'Sim' where id_interno = '" & CInt(Val(txt_id_ambiente.Text)) & "'"
                Conexao.Execute(sql)
            End If


            ' Each new credit also marks the whole sale as paid.
            sql = "update venda_a set pedido_pago = 'Sim' where id_venda = '" & Texto_Sql(txt_id_venda.Text) & "'"

            Conexao.Execute(sql)

        Else

            ' For a loaded entry, only the assistance field is rewritten. Amounts and balance stay
            ' as stored.
            sql = "update conta_corrente_fabrica set assistencia = '" & Texto_Sql(cmb_assistencia.Text) & "' " &
                " where id_interno = '" & Texto_Sql(txt_id_lancamento.Text) & "'"
            Conexao.Execute(sql)

        End If

        Limpar_Form()
        cmb_razao_social.Focus()
    End Sub
    ''' <summary>
    ''' Money boxes return to "0,00" instead of empty, so the CDbl checks in the debit and credit
    ''' handlers can read them straight away.
    ''' </summary>
    Private Sub Limpar_Form()
        txt_id_lancamento.Text = ""
        txt_id_fornecedor.Text = ""
        cmb_razao_social.Text = ""
        txt_id_venda.Text = ""
        txt_id_ambiente.Text = ""
        txt_id_loja.Text = ""
        txt_cliente.Text = ""
        txt_id_ped_fabrica.Text = ""
        txt_ambiente.Text = ""
        txt_subtotal.Text = "0,00"
        txt_desconto.Text = "0,00"
        txt_total.Text = "0,00"
        txt_forma_pagto.Text = ""
        cmb_forma_pagto.Text = ""
        cmb_assistencia.Text = ""
    End Sub

    Private Sub txt_id_lancamento_LostFocus(sender As Object, e As EventArgs) Handles txt_id_lancamento.LostFocus
        If txt_id_lancamento.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The query text and the entry id go to Criar_Comando, and its result is opened with
            ' no separate connection argument.
            TB.Open(Criar_Comando("Select * from conta_corrente_fabrica where id_interno = ?", txt_id_lancamento.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()

                ' The form is filled from TB's current row, so this call has to come after
                ' MoveFirst and before the Close below.
                Atualizar_Form_Conta_Corrente()

            End If

            TB.Close()

        End If
    End Sub
    Private Sub Atualizar_Form_Conta_Corrente()
        ' Reads whatever row TB is positioned on, and the caller is responsible for that
        ' positioning.
        dt_data_emissao.Value = TB.Fields("data_emissao").Value
        txt_id_loja.Text = TB.Fields("id_loja").Value
        txt_id_venda.Text = TB.Fields("id_venda").Value
        txt_cliente.Text = TB.Fields("cliente").Value
        txt_ambiente.Text = TB.Fields("ambiente").Value
        txt_id_ped_fabrica.Text = TB.Fields("id_fabrica").Value
        ' The stored debit is already net of the discount, so the discount is added back here
        ' and Efetuar_Soma gives the stored debit again as the total.
        txt_subtotal.Text = Format(CDbl(TB.Fields("debito").Value) + CDbl(TB.Fields("desconto").Value), "##0.00")
        txt_desconto.Text = Format(TB.Fields("desconto").Value, "##0.00")

        Efetuar_Soma()

        ' Payment form and assistance are set after the sum, because they play no part in it.
        cmb_forma_pagto.Text = TB.Fields("forma_pagto").Value
        cmb_assistencia.Text = TB.Fields("assistencia").Value
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Gerar_Extrato_Conta_Corrente()
    End Sub
    Private Sub Gerar_Extrato_Conta_Corrente()
        Dim vRoyates As String

        If cmb_razao_social.Text <> "" Then

            ' The grid is emptied first, so each statement shows only the chosen supplier's rows.
            dbg_conta_corrente.Rows.Clear()

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from conta_corrente_fabrica where id_fornecedor = '" & Texto_Sql(cmb_razao_social.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                Dim Linha As DataGridViewRow

                TB.MoveFirst()
                Do While TB.EOF = False

                    Linha = New DataGridViewRow
                    ' CreateCells builds the row with the grid's columns, so cells 0 to 13 line up
                    ' with the columns that are filled below.
                    Linha.CreateCells(dbg_conta_corrente)

                    Linha.Cells(0).Value = TB.Fields("id_interno").Value
                    Linha.Cells(1).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
                    Linha.Cells(2).Value = TB.Fields("id_loja").Value
                    Linha.Cells(3).Value = TB.Fields("id_venda").Value
                    Linha.Cells(4).Value = TB.Fields("cliente").Value
                    Linha.Cells(5).Value = TB.Fields("ambiente").Value
                    Linha.Cells(6).Value = TB.Fields("id_fabrica").Value
                    Linha.Cells(7).Value = Format(TB.Fields("debito").Value, "##.00")
                    Linha.Cells(8).Value = Format(TB.Fields("desconto").Value, "##.00")
                    Linha.Cells(9).Value = Format(TB.Fields("credito").Value, "##.00")
                    Linha.Cells(10).Value = TB.Fields("forma_pagto").Value
                    Linha.Cells(11).Value = Format(TB.Fields("saldo").Value, "##.00")
                    Linha.Cells(12).Value = Format(TB.Fields("royates").Value, "##0.00")
                    Linha.Cells(13).Value = TB.Fields("royates_pago").Value
                    dbg_conta_corrente.Rows.Add(Linha)

                    ' Only entries whose royalty is still unpaid are added to the sum shown in
                    ' txt_valor_royates: two unpaid rows of 50,00 and 30,00 show 80,00.
                    If TB.Fields("royates_pago").Value = "Nao" Then
                        vRoyates = Format(vRoyates + TB.Fields("royates").Value, "##0.00")
                    End If

                    TB.MoveNext()

                Loop
            End If

            TB.Close()

            txt_valor_royates.Text = vRoyates

            ' Coloring runs after every row is loaded. Colors set later override earlier ones, so
            ' the loop below has the final say.
            Gerar_Cores_Debito_Credito()
            Gerar_Cores_Assistencia()

            For I As Integer = 0 To dbg_conta_corrente.RowCount - 1
                ' Rows with unpaid royalty turn blue, replacing any red set earlier on the whole
                ' row.
                If dbg_conta_corrente.Rows(I).Cells(13).Value = "Nao" Then
                    dbg_conta_corrente.Rows(I).DefaultCellStyle.ForeColor = Color.Blue
                End If

                ' A negative balance colors only the balance cell red, and a cell style overrides
                ' the row's default color.
                If CDbl(dbg_conta_corrente.Rows(I).Cells(11).Value) < 0 Then
                    dbg_conta_corrente.Rows(I).Cells(11).Style.ForeColor = Color.Red
                End If

            Next
        Else
            MsgBox("Informe o fornecedor que será gerado o extrato.", MsgBoxStyle.Information, "Informação.")

        End If

    End Sub
    Private Sub Gerar_Cores_Debito_Credito()

        ' Zero is the threshold, so every row with a debit turns red and credit rows, which store
        ' zero debit, keep the default color.
        vSoma5 = 0
        For I As Integer = 0 To dbg_conta_corrente.RowCount - 1
            If CDbl(dbg_conta_corrente.Rows(I).Cells(7).Value) > vSoma5 Then
                dbg_conta_corrente.Rows(I).DefaultCellStyle.ForeColor = Color.Red
            End If

        Next
        ' vSoma5 is set back to zero on the way out.
        vSoma5 = 0

    End Sub
    Private Sub Gerar_Cores_Assistencia()
        ' Any error while reading or comparing cells is skipped, and the loop moves on.
        On Error Resume Next

        For I As Integer = 0 To dbg_conta_corrente.RowCount - 1
            ' Cell 12 is compared as text against "Não" and "Sim", and a match turns the whole row
            ' blue.
            If dbg_conta_corrente.Rows(I).Cells(12).Value = "Não" Or dbg_conta_corrente.Rows(I).Cells(12).Value = "Sim" Then
                dbg_conta_corrente.Rows(I).DefaultCellStyle.ForeColor = Color.Blue
            End If
        Next
    End Sub

    Private Sub cmb_montador_LostFocus(sender As Object, e As EventArgs) Handles cmb_montador.LostFocus
        If cmb_montador.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from usuario where nome = '" & Texto_Sql(cmb_montador.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' From here on, errors are skipped, for example when a field cannot be compared or
                ' assigned.
                On Error Resume Next

                ' The fitter id is copied only when it is not empty, otherwise the box keeps its
                ' earlier value.
                If TB.Fields("id_usuario").Value <> "" Then
                    txt_montador.Text = TB.Fields("id_usuario").Value
                End If
                ' The fitter's commission percentage is kept in vPercComMontador for use
                ' elsewhere.
                vPercComMontador = TB.Fields("comissao").Value

            Else
                ' An unknown name returns focus to the combo, so a valid fitter must be chosen
                ' before moving on.
                MsgBox("Registro não encontrado.", vbInformation, "Erro na escolha.")
                cmb_montador.Focus()
            End If
        End If
    End Sub

End Class
