' Client lookup form that fills a grid with rows from the cliente table and lets the user pick
' one. It reads through the shared ADODB recordset TB and connection Conexao. On load it sizes
' five grid columns and lists every client. Leaving a non-empty search box relists the clients
' from the typed name onward, in alphabetical order. Double-clicking a cell sends that row's id to
' frm_cad_cliente and closes this form.
Imports ADODB

Public NotInheritable Class frm_pesq_cliente_cadastro

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub


    Private Sub frm_pesq_cliente_cadastro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frm_pesq_cliente_cadastro_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and replaced by a Tab keystroke, so it moves focus to the next
        ' control instead of being typed.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_cliente_cadastro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        With dbg_cliente
            .AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
            ' Column indexes 0 to 4 must match the five cells filled per row: id, razao_social,
            ' nome_fantasia, cnpj and telefone_1.
            .Columns(0).Width = 60
            .Columns(1).Width = 300
            .Columns(2).Width = 200
            .Columns(3).Width = 120
            .Columns(4).Width = 150
            Carregar_Grid()
        End With

    End Sub

    Private Sub Carregar_Grid()

        Dim linha As DataGridViewRow

        ' Clearing first makes repeated loads replace the grid contents rather than append to
        ' them.
        dbg_cliente.Rows.Clear()

        'Comando Sql 
        TB = New ADODB.Recordset()
        With TB
            ' A client-side cursor gives an actual RecordCount, which the empty check below relies
            ' on.
            .CursorLocation = CursorLocationEnum.adUseClient
            .Open("select * from cliente", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' With an empty table the loop is skipped and the grid stays empty.
            If .RecordCount > 0 Then
                TB.MoveFirst()
                Do Until .EOF

                    linha = New DataGridViewRow
                    linha.CreateCells(dbg_cliente)
                    linha.Cells(0).Value = .Fields("id_cliente").Value
                    linha.Cells(1).Value = .Fields("razao_social").Value
                    linha.Cells(2).Value = .Fields("nome_fantasia").Value
                    linha.Cells(3).Value = .Fields("cnpj").Value
                    linha.Cells(4).Value = .Fields("telefone_1").Value
                    dbg_cliente.Rows.Add(linha)

                    .MoveNext()

                Loop
            End If
            .Close()

        End With
    End Sub

    Private Sub txt_pesquisa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_pesquisa.LostFocus

        Dim linha As DataGridViewRow

        ' An empty box leaves the current grid untouched, so erasing the text does not bring back
        ' the full list.
        If txt_pesquisa.Text <> "" Then

            dbg_cliente.Rows.Clear()

            'Comando Sql
            TB = New ADODB.Recordset()
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            ' The >= test lists names from the typed text onward, not only names starting with it:
            ' typing "M" returns "Mercado" and also "Padaria".
            cmd.CommandText = "select * from cliente where razao_social >= ? order by razao_social"
            ' The parameter size is the typed length, for example 3 for "Mer".
            cmd.Parameters.Append(cmd.CreateParameter("razao_social", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Len(txt_pesquisa.Text), txt_pesquisa.Text))
            With TB
                .CursorLocation = CursorLocationEnum.adUseClient
                .Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If .RecordCount > 0 Then
                    TB.MoveFirst()
                    Do Until .EOF

                        linha = New DataGridViewRow
                        linha.CreateCells(dbg_cliente)
                        linha.Cells(0).Value = .Fields("id_cliente").Value
                        linha.Cells(1).Value = .Fields("razao_social").Value
                        linha.Cells(2).Value = .Fields("nome_fantasia").Value
                        linha.Cells(3).Value = .Fields("cnpj").Value
                        linha.Cells(4).Value = .Fields("telefone_1").Value
                        dbg_cliente.Rows.Add(linha)

                        .MoveNext()

                    Loop
                End If
                .Close()

            End With

        End If

    End Sub

    Private Sub dbg_cliente_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_cliente.CellContentDoubleClick
        ' Column 0 of the current row holds id_cliente, the value handed back to the registration
        ' form.
        vPesquisa0 = dbg_cliente.Item(0, dbg_cliente.CurrentRow.Index).Value
        frm_cad_cliente.txt_id_cliente.Text = vPesquisa0
        frm_cad_cliente.txt_id_cliente.Focus()
        Me.Close()
    End Sub


    Private Sub dbg_cliente_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_cliente.CellContentClick

    End Sub

    Private Sub txt_pesquisa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_pesquisa.TextChanged

    End Sub
End Class
