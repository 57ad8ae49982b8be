''' <summary>
''' Searches a supplier's payable titles in the ct_pag table and shows them in a grid with count and
''' value totals. On load the form resets its fields and fills the supplier combo with every
''' razao_social. Leaving that combo looks up the supplier id into txt_id_fornecedor. A search from
''' the button or F4 needs both that id and a status, fills the grid and rebuilds the totals row by
''' row. The recordset variable TB is reused by each query and closed before the routine ends.
''' </summary>
Public Class frm_pesq_conta_fornecedor

    Private Sub bt_sair_Click_1(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Puts the form back to its starting state. The totals are kept as text, and later additions
    ''' parse them back, so they must start as numeric strings rather than being left blank.
    ''' </summary>
    Private Sub Limpar_Form()
        txt_id_fornecedor.Text = ""
        cmb_razao_social.Text = ""
        cmb_status.Text = ""

        ' Rows are added by hand rather than through data binding, so Rows.Clear empties the grid.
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
    Private Sub frm_pesq_conta_fornecedor_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F4 searches, F5 clears and refocuses the supplier combo, and Escape closes the form.
        If e.KeyCode = Keys.F4 Then
            Rotina_Pesquisar()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_conta_fornecedor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is turned into Tab so the user can move between fields with Enter. Setting Handled
        ' stops the form from also processing the original Enter.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_conta_fornecedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Limpar_Form()

        'Definir plano de fundo da tabela
        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow

        'Configurar largura das colunas
        dbg_pesquisa.Columns(7).Width = 138

        Carregar_fornecedores()

    End Sub
    ''' <summary>
    ''' Adds each supplier name in alphabetical order without clearing the list first, so it is only
    ''' run once, from Load. A client-side cursor makes RecordCount the real row count.
    ''' </summary>
    Private Sub Carregar_fornecedores()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from fornecedor order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                cmb_razao_social.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub

    ''' <summary>
    ''' Builds a command with one input parameter bound to the single ? in sql. The size is kept at
    ''' least 1 so an empty value still gets a valid parameter length.
    ''' </summary>
    Private Function Criar_Comando(sql As String, valor As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        cmd.Parameters.Append(cmd.CreateParameter("valor", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Return cmd
    End Function

    ''' <summary>
    ''' Matches the typed or chosen name exactly. With no match the id is blanked, which makes
    ''' Rotina_Pesquisar refuse to search. If several suppliers share a name, the id comes from the
    ''' first row returned.
    ''' </summary>
    Private Sub cmb_razao_social_LostFocus(sender As Object, e As EventArgs) Handles cmb_razao_social.LostFocus
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from fornecedor where razao_social = ?", cmb_razao_social.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            txt_id_fornecedor.Text = TB.Fields("id_fornecedor").Value
        Else
            txt_id_fornecedor.Text = ""
        End If
        TB.Close()
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Rotina_Pesquisar()

    End Sub
    Private Sub Rotina_Pesquisar()
        ' The supplier id is checked before the status, and each failure shows its own message and
        ' moves focus to the missing field.
        If txt_id_fornecedor.Text <> "" Then
            If cmb_status.Text <> "" Then
                dbg_pesquisa.Rows.Clear()

                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                If cmb_status.Text = "Aberto" Then
                    TB.Open(Criar_Comando("Select * from ct_pag where status = 'Aberto' and id_fornecedor = ? order by data_vencimento", txt_id_fornecedor.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                Else
                    If cmb_status.Text = "Pago" Then
                        TB.Open(Criar_Comando("Select * from ct_pag where status = 'Pago' and id_fornecedor = ? order by data_vencimento", txt_id_fornecedor.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    Else
                        If cmb_status.Text = "Todos" Then
                            TB.Open(Criar_Comando("Select * from ct_pag where id_fornecedor = ? order by data_vencimento", txt_id_fornecedor.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        End If
                    End If
                End If


                ' The totals start again from zero before this result set is added up.
                txt_quantidade_titulos_aberto.Text = "0"
                txt_quantidade_titulos_pagos.Text = "0"
                txt_quantidade_titulos_vencidos.Text = "0"
                txt_valor_titulos_aberto.Text = "0,00"
                txt_valor_titulos_pagos.Text = "0,00"
                txt_valor_titulos_vencidos.Text = "0,00"
                If TB.RecordCount > 0 Then

                    Do While TB.EOF = False
                        ' From here on, a statement that raises a runtime error is skipped and the
                        ' loop carries on with the next statement.
                        On Error Resume Next
                        Dim row As New DataGridViewRow

                        row.CreateCells(dbg_pesquisa)

                        ' Cells 0 to 10 follow the grid's column order: due date, title,
                        ' installment, the five amounts, days late, payment date and note.
                        row.Cells(0).Value = Format(TB.Fields("data_vencimento").Value, "dd/MM/yyyy")
                        row.Cells(1).Value = TB.Fields("id_titulo").Value
                        row.Cells(2).Value = TB.Fields("id_parcela").Value
                        row.Cells(3).Value = Format(TB.Fields("valor_principal").Value, "####0.00")
                        row.Cells(4).Value = Format(TB.Fields("valor_juros").Value, "####0.00")
                        row.Cells(5).Value = Format(TB.Fields("valor_multa").Value, "####0.00")
                        row.Cells(6).Value = Format(TB.Fields("valor_desconto").Value, "####0.00")
                        row.Cells(7).Value = Format(TB.Fields("valor_total").Value, "####0.00")

                        '-- Calcular dias de atraso do vencimento
                        'Diferença em dias entre as datas
                        vPesquisa0 = TB.Fields("data_vencimento").Value
                        vPesquisa1 = Now.Date
                        ' Days from due date to today. Due 01/03/2024 with today 05/03/2024 gives
                        ' 4, and a title not yet due gives a negative number.
                        row.Cells(8).Value = DateDiff(DateInterval.Day, CDate(vPesquisa0), CDate(vPesquisa1))
                        ' Only paid titles get a payment date, and the cell stays empty otherwise.
                        If TB.Fields("status").Value = "Pago" Then
                            row.Cells(9).Value = Format(TB.Fields("data_pagamento").Value, "dd/MM/yyyy")
                        End If
                        row.Cells(10).Value = TB.Fields("observacao").Value
                        vPesquisa0 = ""
                        vPesquisa1 = ""

                        dbg_pesquisa.Rows.Add(row)

                        ' Each total is parsed from its text box, increased and written back. An
                        ' open title also counts as overdue only when its due date is strictly
                        ' before today. For example, open titles of 100,00 due yesterday and 50,00
                        ' due today give open 2 / 150,00 and overdue 1 / 100,00.
                        If TB.Fields("status").Value = "Aberto" Then
                            txt_quantidade_titulos_aberto.Text = CInt(txt_quantidade_titulos_aberto.Text) + 1
                            txt_valor_titulos_aberto.Text = Format(CDbl(txt_valor_titulos_aberto.Text) + TB.Fields("valor_total").Value, "####0.00")
                        End If
                        If TB.Fields("status").Value = "Aberto" And TB.Fields("data_vencimento").Value < Now.Date Then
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
            Else
                ' A status is required because it picks which query runs.
                MsgBox("Escolha uma opção para consulta.", vbCritical, "Erro.")
                cmb_status.Focus()
            End If

        Else
            MsgBox("Escolha um fornecedor para consulta.", vbCritical, "Erro.")
            cmb_razao_social.Focus()
        End If

    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub

    ''' <summary>
    ''' Empty handler, so changes to the open-title count trigger nothing.
    ''' </summary>
    Private Sub txt_quantidade_titulos_aberto_TextChanged(sender As Object, e As EventArgs) Handles txt_quantidade_titulos_aberto.TextChanged

    End Sub
End Class
