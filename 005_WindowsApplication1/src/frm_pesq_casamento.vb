''' <summary>
''' Lists the wedding records of table casamento_a in the grid dbg_casamentos and lets the user
''' search them by bride or groom name. On load the grid is filled with every row, ordered by groom
''' name. Rotina_Pesquisar reopens the shared recordset TB through Abrir_Pesquisa with a
''' parameterized query and refills the grid from it. Both paths give TB a client-side cursor so
''' RecordCount is usable, copy four fields into columns 0 to 3, and then close TB.
''' </summary>
Public Class frm_pesq_casamento

    ''' <summary>
    ''' F5, F6 and Escape run the same routines as the search, clear and exit buttons.
    ''' </summary>
    Private Sub frm_pesq_casamento_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            Rotina_Pesquisar()
        ElseIf e.KeyCode = Keys.F6 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub frm_pesq_casamento_KeyPress(w As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is turned into a Tab keystroke, so it moves focus to the next control in tab
        ' order.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True 'take care of the ding!'
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_casamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The width settings assume the designer grid has at least four columns, because
        ' Columns(3) fails with fewer.
        dbg_casamentos.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        dbg_casamentos.Columns(0).Width = 100
        dbg_casamentos.Columns(1).Width = 200
        dbg_casamentos.Columns(2).Width = 200
        dbg_casamentos.Columns(3).Width = 80
        Carregar_Grid()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
    Private Sub Carregar_Grid()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open("Select * from casamento_a order by nome_noivo", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' Rows are appended without clearing the grid first, so this relies on the grid being
        ' empty when the form loads.
        If TB.RecordCount > 0 Then
            Dim nova_linha As DataGridViewRow
            Do While Not TB.EOF
                nova_linha = New DataGridViewRow
                nova_linha.CreateCells(dbg_casamentos)
                nova_linha.Cells(0).Value = TB.Fields("id_casamento").Value
                nova_linha.Cells(1).Value = TB.Fields("nome_noivo").Value
                nova_linha.Cells(2).Value = TB.Fields("nome_noiva").Value
                nova_linha.Cells(3).Value = Format(TB.Fields("data_casamento").Value, "")
                dbg_casamentos.Rows.Add(nova_linha)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub
    ''' <summary>
    ''' Only resets the inputs and empties the grid, without reloading any records, so the list
    ''' stays blank until the next search.
    ''' </summary>
    Private Sub Rotina_Limpar()
        cmb_pesquisa.Text = ""
        txt_pesquisa.Text = ""
        dbg_casamentos.Rows.Clear()
    End Sub
    Private Sub Abrir_Pesquisa(ByVal sql As String, ByVal valor As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        ' Binds the query's single ? placeholder. The size is at least 1, so "Ana" gets size 3 and
        ' an empty search text gets size 1 instead of 0.
        cmd.Parameters.Append(cmd.CreateParameter("valor", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        ' The caller must already have created TB and set its cursor location, as Rotina_Pesquisar
        ' does.
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub
    Private Sub Rotina_Pesquisar()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        If cmb_pesquisa.Text = "Noiva" Then
            ' Because the filter is >= and the results are sorted by the same name, a search for
            ' "M" lists every name from M onward, not only exact matches.
            Abrir_Pesquisa("Select * from casamento_a where nome_noiva >= ? order by nome_noiva", txt_pesquisa.Text)
        ElseIf cmb_pesquisa.Text = "Noivo" Then
            Abrir_Pesquisa("Select * from casamento_a WHERE nome_noivo >= ? order by nome_noivo", txt_pesquisa.Text)
        Else
            ' Any other combo text, including an empty one, opens no recordset and leaves the grid
            ' unchanged.
            Exit Sub
        End If
        ' The grid is cleared here, so a search replaces the list rather than appending to it.
        dbg_casamentos.Rows.Clear()
        If TB.RecordCount > 0 Then
            Dim nova_linha As DataGridViewRow
            Do While Not TB.EOF
                nova_linha = New DataGridViewRow
                nova_linha.CreateCells(dbg_casamentos)
                nova_linha.Cells(0).Value = TB.Fields("id_casamento").Value
                nova_linha.Cells(1).Value = TB.Fields("nome_noivo").Value
                nova_linha.Cells(2).Value = TB.Fields("nome_noiva").Value
                nova_linha.Cells(3).Value = Format(TB.Fields("data_casamento").Value, "")
                dbg_casamentos.Rows.Add(nova_linha)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Rotina_Pesquisar()
    End Sub
End Class
