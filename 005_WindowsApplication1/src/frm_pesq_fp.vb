' A lookup form that lists payment methods from the forma_pagamento table in the dbg_fp grid and
' hands a chosen code back to frm_cad_fp. On load every row is shown. Leaving txt_pesquisa_fp with
' text reloads the grid, starting from that description. Double-clicking a row writes its code
' into frm_cad_fp and closes this form. Both loads reuse the shared TB recordset and Conexao
' connection, opening and closing TB within each method.
Imports ADODB

Public Class frm_pesq_fp

    Private Sub frm_pesq_fp_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Escape closes the lookup without passing any code back.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_fp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        'Pressione <ENTER> para ir para o proximo campo
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' Marking the Enter key as handled stops it reaching the focused control, so it acts
            ' only as a Tab.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_fp_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Normal
        dbg_fp.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        Call Carregar_Grid()
    End Sub

    ''' <summary>
    ''' Empties the grid first, so reloading never doubles the rows.
    ''' </summary>
    Private Sub Carregar_Grid()
        Dim Linha As DataGridViewRow

        dbg_fp.Rows.Clear()

        TB = New ADODB.Recordset

        With TB

            ' A client-side cursor makes RecordCount hold the real row count, which the check
            ' below relies on.
            .CursorLocation = CursorLocationEnum.adUseClient

            .Open("Select * from forma_pagamento", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


            ' On an empty table MoveFirst is skipped and the grid stays blank.
            If .RecordCount > 0 Then

                .MoveFirst()

                While Not TB.EOF

                    Linha = New DataGridViewRow
                    Linha.CreateCells(dbg_fp)

                    ' Cell indexes must match the grid's column order: 0 is the code that the
                    ' double-click reads, 1 the description, 2 the financial-movement flag.
                    Linha.Cells(0).Value = TB.Fields("id_fp").Value
                    Linha.Cells(1).Value = TB.Fields("descricao_fp").Value
                    Linha.Cells(2).Value = TB.Fields("movimenta_financeiro").Value

                    dbg_fp.Rows.Add(Linha)

                    TB.MoveNext()

                End While

            End If
            .Close()


        End With

    End Sub

    Private Sub txt_pesquisa_fp_LostFocus(sender As Object, e As EventArgs) Handles txt_pesquisa_fp.LostFocus
        Dim Linha As DataGridViewRow
        Dim Cmd As ADODB.Command

        ' An empty box leaves the current grid unchanged instead of reloading everything.
        If txt_pesquisa_fp.Text = "" Then
            Exit Sub
        Else
            dbg_fp.Rows.Clear()

            Cmd = New ADODB.Command
            Cmd.ActiveConnection = Conexao
            ' The filter is a lower bound, not a match. Typing "Car" lists "Cartao", "Cheque" and
            ' every later description in sort order, so the typed text is where the list starts.
            Cmd.CommandText = "Select * from forma_pagamento where descricao_fp >= ? order by descricao_fp"
            ' The parameter size is the typed text's length, so "Car" gives a varchar parameter of
            ' size 3.
            Cmd.Parameters.Append(Cmd.CreateParameter("descricao_fp", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(txt_pesquisa_fp.Text), txt_pesquisa_fp.Text))

            TB = New ADODB.Recordset

            With TB

                .CursorLocation = CursorLocationEnum.adUseClient

                .Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


                If .RecordCount > 0 Then

                    .MoveFirst()

                    While Not TB.EOF

                        Linha = New DataGridViewRow
                        Linha.CreateCells(dbg_fp)

                        Linha.Cells(0).Value = TB.Fields("id_fp").Value
                        Linha.Cells(1).Value = TB.Fields("descricao_fp").Value
                        Linha.Cells(2).Value = TB.Fields("movimenta_financeiro").Value

                        dbg_fp.Rows.Add(Linha)

                        TB.MoveNext()

                    End While

                End If
                .Close()

                ' Focus moves to the grid so the user can pick a result right away.
                dbg_fp.Focus()
            End With
        End If
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub dbg_fp_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dbg_fp.CellMouseDoubleClick
        ' Row index -1 is the header row. Rows without a code are ignored as well.
        If e.RowIndex < 0 OrElse CStr(dbg_fp(0, e.RowIndex).Value) = "" Then Exit Sub
        'Guarda o codigo na variável para passar o valor no campo codigo do cadastro de forma de pagamento
        vPesquisa0 = CStr(dbg_fp(0, dbg_fp.CurrentRow.Index).Value)
        frm_cad_fp.txt_codigo_forma_pagamento.Text = vPesquisa0
        ' The code is placed in the form's field and given focus so that form can act on it.
        frm_cad_fp.txt_codigo_forma_pagamento.Focus()
        Me.Close()
    End Sub
End Class
