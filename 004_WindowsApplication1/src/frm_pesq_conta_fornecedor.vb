' Lists a chosen supplier's payable titles in a grid, with counts and totals for open, overdue and
' paid titles. On load, supplier names fill the combo box. Leaving the combo looks the name up and
' writes its id into txt_id_fornecedor. Rotina_Pesquisar needs both that id and a status before it
' queries ct_pag and adds up the summary boxes. Every query opens a client-side recordset on
' Conexao and closes it before returning.
Imports ADODB

Public Class frm_pesq_conta_fornecedor
    Private Sub bt_sair_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' The six summary boxes must hold numeric text, because Rotina_Pesquisar reads them back with
    ''' CInt and CDbl as running totals. The amounts use a comma as the decimal separator.
    ''' </summary>
    Private Sub Limpar_Form()
        txt_id_fornecedor.Text = ""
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
        cmb_razao_social.Focus()
    End Sub
    ''' <summary>
    ''' F4 searches, F5 clears the filters and results, and Escape closes the form.
    ''' </summary>
    Private Sub frm_pesq_conta_fornecedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Rotina_Pesquisar()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Enter is swallowed and replaced by a Tab, so pressing Enter moves focus to the next control.
    ''' </summary>
    Private Sub frm_pesq_conta_fornecedor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub frm_pesq_conta_fornecedor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Limpar_Form()
        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        ' Column 7 is where the search writes valor_total.
        dbg_pesquisa.Columns(7).Width = 145
        Carregar_fornecedores()
    End Sub
    ''' <summary>
    ''' Appends every supplier name in alphabetical order. The combo items are never cleared here,
    ''' so a second call would add duplicates.
    ''' </summary>
    Private Sub Carregar_fornecedores()
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from fornecedor order by razao_social", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_razao_social.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    ''' <summary>
    ''' Resolves the typed or chosen name to an id. Backslashes and single quotes are doubled before
    ''' the name goes into the SQL text. With no match the id is cleared, which makes
    ''' Rotina_Pesquisar refuse to search. If several suppliers share a name, the id comes from the
    ''' first record returned.
    ''' </summary>
    Private Sub cmb_razao_social_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_razao_social.LostFocus
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from fornecedor where razao_social = '" & Replace(Replace(cmb_razao_social.Text, "\", "\\"), "'", "''") & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            txt_id_fornecedor.Text = TB.Fields("id_fornecedor").Value
        Else
            txt_id_fornecedor.Text = ""
        End If
        TB.Close()
    End Sub
    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        Rotina_Pesquisar()
    End Sub
    Private Sub Rotina_Pesquisar()
        ' Both checks return before the grid is touched, so a failed validation leaves the
        ' previous results on screen.
        If txt_id_fornecedor.Text = "" Then
            MsgBox("Escolha um fornecedor para consulta.", MsgBoxStyle.Critical, "Erro.")
            cmb_razao_social.Focus()
            Exit Sub
        End If
        If cmb_status.Text = "" Then
            MsgBox("Escolha uma opção para consulta.", MsgBoxStyle.Critical, "Erro.")
            cmb_status.Focus()
            Exit Sub
        End If
        dbg_pesquisa.Rows.Clear()
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        If cmb_status.Text = "Aberto" Then
            TB.Open("Select * from ct_pag where status = 'Aberto' and id_fornecedor = '" & Replace(Replace(txt_id_fornecedor.Text, "\", "\\"), "'", "''") & "' order by data_vencimento", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ElseIf cmb_status.Text = "Pago" Then
            TB.Open("Select * from ct_pag where status = 'Pago' and id_fornecedor = '" & Replace(Replace(txt_id_fornecedor.Text, "\", "\\"), "'", "''") & "' order by data_vencimento", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ElseIf cmb_status.Text = "Todos" Then
            TB.Open("Select * from ct_pag where id_fornecedor = '" & Replace(Replace(txt_id_fornecedor.Text, "\", "\\"), "'", "''") & "' order by data_vencimento", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        End If
        ' The summaries are running totals built inside the loop, so they restart at zero on each
        ' search.
        txt_quantidade_titulos_aberto.Text = "0"
        txt_quantidade_titulos_pagos.Text = "0"
        txt_quantidade_titulos_vencidos.Text = "0"
        txt_valor_titulos_aberto.Text = "0,00"
        txt_valor_titulos_pagos.Text = "0,00"
        txt_valor_titulos_vencidos.Text = "0,00"
        If TB.RecordCount > 0 Then

            Do While Not TB.EOF
                ' From here on, a statement that raises an error is skipped and the loop carries
                ' on with the next statement.
                On Error Resume Next
                Dim row As New DataGridViewRow()
                ' CreateCells gives the row the grid's column layout, so Cells(0) through
                ' Cells(10) exist.
                row.CreateCells(Me.dbg_pesquisa)
                row.Cells(0).Value = Format(TB.Fields("data_vencimento").Value, "dd/MM/yyyy")
                row.Cells(1).Value = TB.Fields("id_titulo").Value
                row.Cells(2).Value = TB.Fields("id_parcela").Value
                row.Cells(3).Value = Format(TB.Fields("valor_principal").Value, "####0.00")
                row.Cells(4).Value = Format(TB.Fields("valor_juros").Value, "####0.00")
                row.Cells(5).Value = Format(TB.Fields("valor_multa").Value, "####0.00")
                row.Cells(6).Value = Format(TB.Fields("valor_desconto").Value, "####0.00")
                row.Cells(7).Value = Format(TB.Fields("valor_total").Value, "####0.00")
                vPesquisa0 = TB.Fields("data_vencimento").Value
                vPesquisa1 = Now.Date
                ' Counts the days since the due date. A title due on 10/03 and viewed on 15/03
                ' shows 5, and a due date in the future gives a negative number.
                row.Cells(8).Value = DateDiff(DateInterval.Day, vPesquisa0, vPesquisa1)
                If TB.Fields("status").Value = "Pago" Then
                    ' Only paid titles get a payment date, so column 9 stays empty for every other
                    ' row.
                    row.Cells(9).Value = Format(TB.Fields("data_pagamento").Value, "dd/MM/yyyy")
                End If
                row.Cells(10).Value = TB.Fields("observacao").Value
                vPesquisa0 = ""
                vPesquisa1 = ""
                dbg_pesquisa.Rows.Add(row)

                If TB.Fields("status").Value = "Aberto" Then
                    ' Each box is parsed, incremented and written back as text. For example, "2"
                    ' and "150,00" plus a 50,00 title become "3" and "200,00".
                    txt_quantidade_titulos_aberto.Text = CInt(txt_quantidade_titulos_aberto.Text) + 1
                    txt_valor_titulos_aberto.Text = Format(CDbl(txt_valor_titulos_aberto.Text) + TB.Fields("valor_total").Value, "####0.00")
                End If
                ' An open title that is past due is counted here and also in the open totals
                ' above. An open 100,00 title due yesterday adds 1 and 100,00 to both.
                If (TB.Fields("status").Value = "Aberto") And TB.Fields("data_vencimento").Value < Now.Date Then
                    txt_quantidade_titulos_vencidos.Text = CInt(txt_quantidade_titulos_vencidos.Text) + 1
                    txt_valor_titulos_vencidos.Text = Format(CDbl(txt_valor_titulos_vencidos.Text) + TB.Fields("valor_total").Value, "####0.00")
                End If
                If TB.Fields("status").Value = "Pago" Then
                    txt_quantidade_titulos_pagos.Text = CInt(txt_quantidade_titulos_pagos.Text) + 1
                    txt_valor_titulos_pagos.Text = Format(CDbl(txt_valor_titulos_pagos.Text) + TB.Fields("valor_total").Value, "####0.00")
                End If

                TB.MoveNext()
            Loop

        End If
        TB.Close()
    End Sub
    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub
    Private Sub txt_quantidade_titulos_aberto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_quantidade_titulos_aberto.TextChanged

    End Sub
End Class
