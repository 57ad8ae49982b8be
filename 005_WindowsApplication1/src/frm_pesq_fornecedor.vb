''' <summary>
''' A supplier lookup window: the user picks which column to search, types a starting value and
''' presses the search button, which queries the fornecedor table and fills the grid with one row
''' per matching supplier. The chosen column determines both the filter and the sort order. The
''' search handler validates that both inputs are filled before querying. Escape closes the window
''' and Enter moves focus like Tab.
''' </summary>
Public Class frm_pesq_fornecedor
    ''' <summary>
    ''' Resets the search type, the typed value and every grid row.
    ''' </summary>
    Private Sub Limpar_Form()
        Me.cmb_tipo_pesquisa.Text = ""
        Me.txt_pesquisa.Text = ""
        Me.dbg_pesquisa.Rows.Clear()
    End Sub
    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
    Private Sub bt_pesquisa_Click(sender As Object, e As EventArgs) Handles bt_pesquisa.Click
        ' The search type is checked first, so an empty type reports that error even when the
        ' value is also empty.
        If Me.cmb_tipo_pesquisa.Text <> "" Then
            If Me.txt_pesquisa.Text <> "" Then
                ' Old results are removed before each query, so the grid only shows the latest
                ' search.
                Me.dbg_pesquisa.Rows.Clear()
                TB = New ADODB.Recordset
                ' A client-side cursor makes RecordCount return the real number of rows, which the
                ' check after the query relies on.
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' Backslashes and single quotes are doubled so the typed text stays inside the
                ' quoted SQL literal, e.g. O'Brien becomes O''Brien.
                Dim valor As String = Me.txt_pesquisa.Text.Replace("\", "\\").Replace("'", "''")
                ' Each branch lists every supplier whose chosen column sorts at or after the typed
                ' value, ordered by that column, so typing "M" starts the list at the first value
                ' beginning with M or later.
                If Me.cmb_tipo_pesquisa.Text = "Razão social" Then
                    TB.Open("Select * from fornecedor where razao_social >= '" & valor & "' order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ElseIf Me.cmb_tipo_pesquisa.Text = "Nome fantasia" Then
                    TB.Open("Select * from fornecedor where nome_fantasia >= '" & valor & "' order by nome_fantasia", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ElseIf Me.cmb_tipo_pesquisa.Text = "CNPJ" Then
                    TB.Open("Select * from fornecedor where cnpj >= '" & valor & "' order by cnpj", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ElseIf Me.cmb_tipo_pesquisa.Text = "Endereco" Then
                    ' Address uses the same >= filter as the other search types.
                    TB.Open("Select * from fornecedor where endereco >= '" & valor & "' order by endereco", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ElseIf Me.cmb_tipo_pesquisa.Text = "Bairro" Then
                    TB.Open("Select * from fornecedor where bairro >= '" & valor & "' order by bairro", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ElseIf Me.cmb_tipo_pesquisa.Text = "Cidade" Then
                    TB.Open("Select * from fornecedor where cidade >= '" & valor & "' order by cidade", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                End If
                If TB.RecordCount > 0 Then
                    Dim linha As DataGridViewRow
                    While TB.EOF = False
                        linha = New DataGridViewRow
                        ' CreateCells builds one cell per grid column, so the indices 0 to 7 below
                        ' must follow the grid's column order.
                        linha.CreateCells(Me.dbg_pesquisa)
                        linha.Cells(0).Value = TB.Fields("id_fornecedor").Value
                        linha.Cells(1).Value = TB.Fields("razao_social").Value
                        linha.Cells(2).Value = TB.Fields("nome_fantasia").Value
                        linha.Cells(3).Value = TB.Fields("cnpj").Value
                        linha.Cells(4).Value = TB.Fields("telefone_01").Value
                        linha.Cells(5).Value = TB.Fields("endereco").Value
                        linha.Cells(6).Value = TB.Fields("bairro").Value
                        linha.Cells(7).Value = TB.Fields("cidade").Value
                        Me.dbg_pesquisa.Rows.Add(linha)
                        TB.MoveNext()
                    End While
                End If
                ' The recordset is closed after every query, including one that returned no rows.
                TB.Close()
            Else
                MsgBox("Informe os dados para a pesquisa.", vbCritical, "Erro.")
                Me.txt_pesquisa.Focus()
            End If
        Else
            MsgBox("Informe que tipo de pesquisa deseja realizar.", vbCritical, "Erro.")
            Me.cmb_tipo_pesquisa.Focus()
        End If
    End Sub
    Private Sub frm_pesq_fornecedor_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then : Me.Close() : End If
    End Sub
    Private Sub frm_pesq_fornecedor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and turned into a Tab keystroke, so it moves focus to the next
        ' control instead of acting on the current one.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub frm_pesq_fornecedor_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Normal
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        ' Widths are set by index, so the grid needs the same eight columns that the search fills.
        Me.dbg_pesquisa.Columns(0).Width = 60
        Me.dbg_pesquisa.Columns(1).Width = 220
        Me.dbg_pesquisa.Columns(2).Width = 100
        Me.dbg_pesquisa.Columns(3).Width = 93
        Me.dbg_pesquisa.Columns(4).Width = 85
        Me.dbg_pesquisa.Columns(5).Width = 220
        Me.dbg_pesquisa.Columns(6).Width = 130
        Me.dbg_pesquisa.Columns(7).Width = 130
    End Sub
End Class
