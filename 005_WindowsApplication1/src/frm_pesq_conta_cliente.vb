' Searches the receivable titles of one customer, chosen by company name, and shows each title in
' a grid with summary totals. On load the name combo is filled from the cliente table. Leaving the
' combo looks up the matching id_cliente and stores it in txt_id_cliente, which Rotina_Pesquisar
' then requires before it queries ct_rec filtered by the status combo. Each query opens the
' form-level recordset and closes it within the same method, and the parameterized ones are built
' by Criar_Comando. F4 searches, F5 clears and Escape closes, alongside the matching buttons.
Imports TalroLio
Public Class frm_pesq_conta_cliente
    Private Sub bt_sair_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Resets the filters, the grid and the six summary boxes. The totals start at "0" and "0,00"
    ''' because Rotina_Pesquisar adds each title to whatever these boxes hold, so their text must
    ''' read back as numbers.
    ''' </summary>
    Private Sub Limpar_Form()
        txt_id_cliente.Text = ""
        cmb_razao_social.Text = ""
        cmb_status.Text = ""
        dbg_pesquisa.Rows.Clear()
        txt_quantidade_titulos_aberto.Text = "0"
        txt_quantidade_titulos_pagos.Text = "0"
        txt_quantidade_titulos_vencidos.Text = "0"
        txt_valor_titulos_aberto.Text = "0,00"
        txt_valor_titulos_pagos.Text = "0,00"
        txt_valor_titulos_vencidos.Text = "0,00"
    End Sub

    Private Sub Rotina_Limpar()
        Limpar_Form()
        ' Puts the cursor on the customer name, the first field a search needs.
        cmb_razao_social.Focus()
    End Sub


    Private Sub frm_pesq_conta_cliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' F4 and F5 do the same work as the search and clear buttons.
        Select Case e.KeyCode
            Case Keys.F4
                Call Rotina_Pesquisar()
            Case Keys.F5
                Call Rotina_Limpar()
            Case Keys.Escape
                Me.Close()
        End Select

    End Sub

    Private Sub frm_pesq_conta_cliente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is turned into Tab so the user can move between fields with Enter. Setting Handled
        ' stops the original Enter keystroke from reaching the control.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_conta_cliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Limpar_Form()
        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        ' Column 7 holds valor_total.
        dbg_pesquisa.Columns.Item(7).Width = 183
        Call Carregar_Clientes()
    End Sub

    Private Sub Carregar_Clientes()

        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount return the real number of rows rather than -1,
        ' and the later loops rely on that check. Lock type 3 is optimistic locking.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, 3)


        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF <> True

                ' Names are added in razao_social order, and the LostFocus lookup later matches
                ' the combo text exactly against this same column.
                cmb_razao_social.Items.Add(TB.Fields.Item("razao_social").Value)

                TB.MoveNext()

            Loop
        End If


        TB.Close()
    End Sub

    Private Function Criar_Comando(ByVal sql As String, ByVal valor As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        ' Adds one input parameter, bound to the single ? placeholder in the SQL. Its size is the
        ' length of the value but at least 1, so an empty value still gets a size of 1 rather than
        ' 0.
        cmd.Parameters.Append(cmd.CreateParameter("p1", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Return cmd
    End Function

    Private Sub cmb_razao_social_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_razao_social.LostFocus

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        ' The id is set only when a customer matches. With no match, txt_id_cliente is cleared.
        TB.Open(Criar_Comando("Select * from cliente where razao_social = ?", cmb_razao_social.Text), , ADODB.CursorTypeEnum.adOpenDynamic, 3)

        ' Only the first matching row is read, so if two customers share a name the first one
        ' returned supplies the id.
        If TB.RecordCount > 0 Then
            txt_id_cliente.Text = TB.Fields.Item("id_cliente").Value
        Else
            txt_id_cliente.Text = ""
        End If

        TB.Close()

    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Rotina_Pesquisar()
    End Sub

    Private Sub Rotina_Pesquisar()

        ' Both a customer id and a status are required. If either is missing, a message is shown
        ' and focus moves to the missing field, leaving the grid untouched.
        If txt_id_cliente.Text <> "" Then
            If cmb_status.Text <> "" Then

                dbg_pesquisa.Rows.Clear()

                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                If cmb_status.Text = "Aberto" Then

                    TB.Open(Criar_Comando("Select * from ct_rec where status = 'Aberto' and id_cliente = ? order by data_vencimento", txt_id_cliente.Text), , ADODB.CursorTypeEnum.adOpenDynamic, 3)

                ElseIf cmb_status.Text = "Pago" Then

                    TB.Open(Criar_Comando("Select * from ct_rec where status = 'Pago' and id_cliente = ? order by data_vencimento", txt_id_cliente.Text), , ADODB.CursorTypeEnum.adOpenDynamic, 3)


                ElseIf cmb_status.Text = "Todos" Then
                    'pesquisa ambos

                    TB.Open(Criar_Comando("Select * from ct_rec where id_cliente = ? order by data_vencimento", txt_id_cliente.Text), , ADODB.CursorTypeEnum.adOpenDynamic, 3)

                End If

                ' The totals are zeroed before the loop so a repeated search does not add onto the
                ' previous results.
                txt_quantidade_titulos_aberto.Text = "0"
                txt_quantidade_titulos_pagos.Text = "0"
                txt_quantidade_titulos_vencidos.Text = "0"
                txt_valor_titulos_aberto.Text = "0,00"
                txt_valor_titulos_pagos.Text = "0,00"
                txt_valor_titulos_vencidos.Text = "0,00"

                If TB.RecordCount > 0 Then


                    Do While TB.EOF <> True
                        Dim Row As New DataGridViewRow
                        Row.CreateCells(dbg_pesquisa)


                        Row.Cells.Item(0).Value = Format(TB.Fields.Item("data_vencimento").Value, "dd/MM/yyyy")
                        Row.Cells.Item(1).Value = TB.Fields.Item("id_titulo").Value
                        Row.Cells.Item(2).Value = TB.Fields.Item("id_parcela").Value

                        ' Money is shown with two decimals, e.g. 1234.5 becomes 1234.50, using the
                        ' current culture's decimal separator.
                        Row.Cells.Item(3).Value = Format(TB.Fields.Item("valor_principal").Value, "####0.00")
                        Row.Cells.Item(4).Value = Format(TB.Fields.Item("valor_juros").Value, "####0.00")
                        Row.Cells.Item(5).Value = Format(TB.Fields.Item("valor_multa").Value, "####0.00")
                        Row.Cells.Item(6).Value = Format(TB.Fields.Item("valor_desconto").Value, "####0.00")
                        Row.Cells.Item(7).Value = Format(TB.Fields.Item("valor_total").Value, "####0.00")

                        vPesquisa0 = TB.Fields.Item("data_vencimento").Value
                        vPesquisa1 = Now.Date

                        ' A due date of 10/03 with today 15/03 gives 5. A positive value means
                        ' days past due, and a title due in the future gives a negative number.
                        Row.Cells.Item(8).Value = DateDiff(DateInterval.Day, CDate(vPesquisa0), CDate(vPesquisa1)) ' aqui esta a diferença dos dias em aberto ou vencidos. 


                        vPesquisa0 = ""
                        vPesquisa1 = ""

                        dbg_pesquisa.Rows.Add(Row)

                        ' calculo da quantidade e do valor de titulos em aberto

                        If TB.Fields.Item("status").Value = "Aberto" Then

                            ' Counts and sums are kept in the text boxes themselves: each row
                            ' reads the box, adds to it and writes it back. For example, two open
                            ' titles of 100 and 50.25 raise the count to 1 and then 2, and the
                            ' value to 100,00 and then 150,25 under a comma-decimal culture.
                            txt_quantidade_titulos_aberto.Text = CInt(txt_quantidade_titulos_aberto.Text) + 1

                            ' faz a adição dos valores dos titulos

                            txt_valor_titulos_aberto.Text = Format(CDbl(txt_valor_titulos_aberto.Text) + TB.Fields.Item("valor_total").Value, "####0.00")

                        End If

                        ' calculo da quantidade e valor de titulos vencidos ja que vencidos sao os titulos em aberto que estao na data em que o vencimento estao menor que a data atual

                        If TB.Fields.Item("status").Value = "Aberto" And TB.Fields.Item("data_vencimento").Value < Now.Date Then


                            ' Overdue titles are a subset of open ones, so this title was also
                            ' added to the open totals above. A title due today is not counted
                            ' here because the date comparison is strict.
                            txt_quantidade_titulos_vencidos.Text = CInt(txt_quantidade_titulos_vencidos.Text) + 1

                            ' faz a adição dos valores dos titulos

                            txt_valor_titulos_vencidos.Text = Format(CDbl(txt_valor_titulos_vencidos.Text) + TB.Fields.Item("valor_total").Value, "####0.00")

                        End If

                        ' calculo da quantidade e valor de titulos pagos 

                        If TB.Fields.Item("status").Value = "Pago" Then


                            ' Paid totals only grow when the query returns paid titles, so with
                            ' Aberto selected they stay at zero, just as the open totals stay at
                            ' zero under Pago.
                            txt_quantidade_titulos_pagos.Text = CInt(txt_quantidade_titulos_pagos.Text) + 1

                            ' faz a adição dos valores dos titulos

                            txt_valor_titulos_pagos.Text = Format(CDbl(txt_valor_titulos_pagos.Text) + TB.Fields.Item("valor_total").Value, "####0.00")

                        End If


                        TB.MoveNext()
                    Loop
                End If

                ' The recordset is closed only on the path that opened it.
                TB.Close()

            Else
                MsgBox("Escolha uma opção para consulta.", MsgBoxStyle.Critical, "Erro.")
                cmb_status.Focus()
            End If
        Else
            MsgBox("Escolha um cliente para consulta.", MsgBoxStyle.Critical, "Erro.")
            cmb_razao_social.Focus()
        End If

    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Rotina_Limpar()
    End Sub

    Private Sub dbg_pesquisa_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentClick

    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_pesquisar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        Call Rotina_Pesquisar()
    End Sub

    Private Sub bt_limpar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar()
    End Sub

End Class
