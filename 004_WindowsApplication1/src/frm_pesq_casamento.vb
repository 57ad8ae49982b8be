''' <summary>
''' Lists marriage records from table casamento_a in dbg_casamentos and lets the user filter them by
''' groom or bride name. Load fills the grid with every row ordered by groom. Searching (F5 or
''' Button1) clears the grid and refills it from a query picked by cmb_pesquisa. Clearing (F6 or
''' bt_limpar) empties the search fields and the grid. Both fill routines open and close the shared
''' recordset TB on Conexao within the call and write the same four cells per row: id, groom, bride,
''' date.
''' </summary>
Public Class frm_pesq_casamento

    Private Sub frm_pesq_casamento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Limpar [F6]
        'Sair [Esc]
        'Pesquisar [F5]
        If e.KeyCode = Keys.F5 Then
            Rotina_Pesquisar()
        ElseIf e.KeyCode = Keys.F6 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub


    Private Sub frm_pesq_casamento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        'Enter=Pular tab
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            'cancel the beep sound
            e.Handled = True
            'send a tab
            SendKeys.Send("{TAB}")
        End If

    End Sub


    Private Sub frm_pesq_casamento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        dbg_casamentos.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        ' The grid must already have at least four columns, since columns 0 to 3 are sized here
        ' and filled by index in both fill routines.
        dbg_casamentos.Columns(0).Width = 100
        dbg_casamentos.Columns(1).Width = 200
        dbg_casamentos.Columns(2).Width = 200
        dbg_casamentos.Columns(3).Width = 80

        Carregar_Grid()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        'Fechando o Form 
        Me.Close()
    End Sub

    Private Sub Carregar_Grid()

        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount return the real row count, which the RecordCount
        ' > 0 check relies on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from casamento_a order by nome_noivo", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' Rows are appended to whatever the grid already holds; only Load calls this routine.
        If TB.RecordCount > 0 Then
            While Not TB.EOF
                'instanciar
                Dim docs As New DataGridViewRow()
                'preencher células
                docs.CreateCells(dbg_casamentos)
                docs.Cells(0).Value = TB.Fields("id_casamento").Value
                docs.Cells(1).Value = TB.Fields("nome_noivo").Value
                docs.Cells(2).Value = TB.Fields("nome_noiva").Value
                docs.Cells(3).Value = Format(TB.Fields("data_casamento").Value, "")
                dbg_casamentos.Rows.Add(docs)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub

    ''' <summary>
    ''' The full list comes back only by reopening the form, since Carregar_Grid runs only at Load.
    ''' </summary>
    Private Sub Rotina_Limpar()
        cmb_pesquisa.Text = ""
        txt_pesquisa.Text = ""
        dbg_casamentos.Rows.Clear()
    End Sub

    Private Sub Rotina_Pesquisar()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Backslashes and single quotes are doubled before the text goes inside the quoted SQL
        ' literal, so O'Neil becomes O''Neil.
        Dim filtro As String = txt_pesquisa.Text.Replace("\", "\\").Replace("'", "''")
        ''Select Sql 
        If cmb_pesquisa.Text = "Noiva" Then
            ' The >= test returns every name sorting at or after the typed text, not just matches:
            ' "M" lists "Maria" and "Zelia" but not "Ana", and empty text lists everyone.
            TB.Open("Select * from casamento_a where nome_noiva >= '" & filtro & "' order by nome_noiva", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ElseIf cmb_pesquisa.Text = "Noivo" Then
            TB.Open("Select * from casamento_a WHERE nome_noivo >= '" & filtro & "' order by nome_noivo", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            ' Any other combo text leaves the grid unchanged and TB unopened.
            Exit Sub
        End If

        dbg_casamentos.Rows.Clear()

        If TB.RecordCount > 0 Then
            While Not TB.EOF
                'instanciar
                Dim docs As New DataGridViewRow()
                'preencher células
                docs.CreateCells(dbg_casamentos)
                docs.Cells(0).Value = TB.Fields("id_casamento").Value
                docs.Cells(1).Value = TB.Fields("nome_noivo").Value
                docs.Cells(2).Value = TB.Fields("nome_noiva").Value
                docs.Cells(3).Value = Format(TB.Fields("data_casamento").Value, "")
                'popular datagrid
                dbg_casamentos.Rows.Add(docs)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Rotina_Pesquisar()
    End Sub
End Class
