''' <summary>
''' Searches the cliente table by one chosen field and lists the results in a grid. On load the form
''' maximizes and sizes the grid's eight columns. The search button checks that a search type and a
''' text are given, then queries the chosen column through the shared TB recordset and adds one grid
''' row per record, in the same column order the widths were set for. Escape closes the form, and
''' Enter moves focus onward like Tab.
''' </summary>
Public Class frm_pesq_cliente

    Private Sub frm_pesq_cliente_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frm_pesq_cliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' The Enter character is marked handled so it is not processed further, and a Tab
        ' keystroke is sent in its place, which moves focus to the next control in tab order.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_cliente_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized


        'pintando linhas altenadas do dbg pedido
        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        ' The grid needs at least eight columns, indexed 0 to 7. The search fills cells in this
        ' same order: id, razao social, nome fantasia, cnpj, telefone 1, endereco, bairro and
        ' cidade.
        dbg_pesquisa.Columns(0).Width = 60
        dbg_pesquisa.Columns(1).Width = 220
        dbg_pesquisa.Columns(2).Width = 158
        dbg_pesquisa.Columns(3).Width = 93
        dbg_pesquisa.Columns(4).Width = 85
        dbg_pesquisa.Columns(5).Width = 190
        dbg_pesquisa.Columns(6).Width = 190
        dbg_pesquisa.Columns(7).Width = 180


    End Sub


    ''' <summary>
    ''' Resets both search inputs and empties the grid.
    ''' </summary>
    Private Sub Limpar_Form()
        cmb_tipo_pesquisa.Text = ""
        txt_pesquisa.Text = ""
        dbg_pesquisa.Rows.Clear()
    End Sub


    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_pesquisa_Click(sender As Object, e As EventArgs) Handles bt_pesquisa.Click
        If cmb_tipo_pesquisa.Text <> "" Then
            If txt_pesquisa.Text <> "" Then
                ' Rows from the previous search are removed, so each search shows only its own
                ' results.
                dbg_pesquisa.Rows.Clear()

                TB = New ADODB.Recordset
                ' A client-side cursor gives RecordCount the true number of rows, which the check
                ' after the query relies on.
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                ' Each quote is doubled and each backslash is doubled, so the typed text stays
                ' inside the single-quoted SQL literal.
                Dim filtro As String = Replace(Replace(txt_pesquisa.Text, "\", "\\"), "'", "''")

                ' The ">=" test does not work as a prefix match. It returns every row that sorts
                ' at or after the text. For example, typing "M" lists names starting with M first,
                ' then the rows starting with N through Z.
                If cmb_tipo_pesquisa.Text = "Razão social" Then
                    TB.Open("Select * from cliente where razao_social >= '" & filtro & "'" & _
                               " order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ElseIf cmb_tipo_pesquisa.Text = "Nome fantasia" Then
                    TB.Open("Select * from cliente where nome_fantasia >= '" & filtro & "'" & _
                               " order by nome_fantasia", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ElseIf cmb_tipo_pesquisa.Text = "CNPJ" Then
                    TB.Open("Select * from cliente where cnpj >= '" & filtro & "'" & _
                               " order by cnpj", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ElseIf cmb_tipo_pesquisa.Text = "Endereco" Then
                    ' Address uses the same ">=" filter as the other fields.
                    TB.Open("Select * from cliente where endereco >= '" & filtro & "'" & _
                               " order by endereco", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ElseIf cmb_tipo_pesquisa.Text = "Bairro" Then
                    TB.Open("Select * from cliente where bairro >= '" & filtro & "'" & _
                               " order by bairro", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ElseIf cmb_tipo_pesquisa.Text = "Cidade" Then
                    TB.Open("Select * from cliente where cidade >= '" & filtro & "'" & _
                               " order by cidade", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                End If

                ' If the combo text matches none of the listed types, no query is opened. The
                ' state check then skips both filling the grid and closing the recordset.
                If TB.State = ADODB.ObjectStateEnum.adStateOpen AndAlso TB.RecordCount > 0 Then
                    Do While TB.EOF = False
                        Dim i As New DataGridViewRow
                        i.CreateCells(dbg_pesquisa)
                        i.Cells(0).Value = TB.Fields("id_cliente").Value
                        i.Cells(1).Value = TB.Fields("razao_social").Value
                        i.Cells(2).Value = TB.Fields("nome_fantasia").Value
                        i.Cells(3).Value = TB.Fields("cnpj").Value
                        i.Cells(4).Value = TB.Fields("telefone_1").Value
                        i.Cells(5).Value = TB.Fields("endereco").Value
                        i.Cells(6).Value = TB.Fields("bairro").Value
                        i.Cells(7).Value = TB.Fields("cidade").Value
                        dbg_pesquisa.Rows.Add(i)
                        TB.MoveNext()
                    Loop

                End If
                ' The recordset is closed only when it was opened, because closing an unopened
                ' recordset would fail.
                If TB.State = ADODB.ObjectStateEnum.adStateOpen Then
                    TB.Close()
                End If
            Else
                ' The search text is checked second, so an empty search type is always reported
                ' first.
                MsgBox("Informe os dados para a pesquisa.", MsgBoxStyle.Critical, "Erro.")
                txt_pesquisa.Focus()
            End If
        Else
            MsgBox("Informe que tipo de pesquisa deseja realizar.", MsgBoxStyle.Critical, "Erro.")
            cmb_tipo_pesquisa.Focus()
        End If


    End Sub

    Private Sub dbg_pesquisa_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentClick

    End Sub
End Class
