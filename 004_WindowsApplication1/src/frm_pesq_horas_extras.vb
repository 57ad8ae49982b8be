''' <summary>
''' Lets the user pick an employee and a status, then lists that employee's overtime rows from
''' horas_extras in a grid. On load, the name combo is filled with distinct names and the seven grid
''' columns are sized. Leaving the name combo copies a matching id_usuario into txt_id_usuario. The
''' search button rebuilds the grid from rows matching both name and status. Each method creates its
''' own recordset in TB over Conexao, opens it and closes it before returning.
''' </summary>
Public Class frm_pesq_horas_extras

    Private Sub frm_pesq_horas_extras_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is marked handled and replaced by a Tab keystroke, so pressing Enter moves focus
        ' to the next control instead of acting on the focused one.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_horas_extras_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape closes the form, the same as the bt_sair button.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_horas_extras_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carregar_Funcionario()
        Me.dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.Color.LightYellow
        ' Columns are addressed by position, so these seven widths must stay in step with the cell
        ' order filled in Carregar_Grid: mes, ano, nome, hora_50, valor_50, hora_100, valor_100.
        dbg_pesquisa.Columns(0).Width = 100
        dbg_pesquisa.Columns(1).Width = 70
        dbg_pesquisa.Columns(2).Width = 350
        dbg_pesquisa.Columns(3).Width = 100
        dbg_pesquisa.Columns(4).Width = 70
        dbg_pesquisa.Columns(5).Width = 100
        dbg_pesquisa.Columns(6).Width = 70
    End Sub

    Private Function Sql_Texto(ByVal valor As String) As String
        ' Doubles backslashes and single quotes so the text can sit inside a quoted SQL literal;
        ' for example O'Neil becomes O''Neil.
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub Carregar_Funcionario()

        'carrego os dados de operação
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount report the real row count, which the check below
        ' relies on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select distinct nome from horas_extras order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Me.cmb_nome_usuario.Items.Add("") 'adiciono este item em branco, caso a pessoa não queira selecionar qualquer item da combobox
            Do While Not TB.EOF

                ' Each row adds its name; the query returns each name only once.
                cmb_nome_usuario.Items.Add(TB.Fields("nome").Value)

                TB.MoveNext()

            Loop

        End If

        ' The recordset is closed here because the other methods assign a new recordset to TB.
        TB.Close()

    End Sub

    Private Sub cmb_nome_usuario_LostFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_nome_usuario.LostFocus
        'Carrego os dados de opção
        If cmb_nome_usuario.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Only the first matching row's id_usuario is used; if no row matches, the textbox
            ' keeps whatever value it had before.
            TB.Open("Select * from horas_extras where nome = '" & Sql_Texto(cmb_nome_usuario.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                Me.txt_id_usuario.Text = TB.Fields("id_usuario").Value
            End If
            TB.Close()
        End If
    End Sub

    Private Sub Carregar_Grid()

        ' Clearing first makes each search replace the grid contents rather than append to them.
        Me.dbg_pesquisa.Rows.Clear()
        Dim LINHA As DataGridViewRow

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient


        If cmb_nome_usuario.Text <> "" Then

            If cmb_status.Text <> "" Then
                ' Both accepted status values run the same query, filtering by the escaped name
                ' and the chosen status.
                If cmb_status.Text = "Aberto" Then
                    TB.Open("Select * from horas_extras where nome = '" & Sql_Texto(cmb_nome_usuario.Text) & "' and status ='" & cmb_status.Text & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                ElseIf cmb_status.Text = "Descontado" Then
                    TB.Open("Select * from horas_extras where nome = '" & Sql_Texto(cmb_nome_usuario.Text) & "' and status ='" & cmb_status.Text & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                End If

                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    Do While Not TB.EOF

                        LINHA = New DataGridViewRow()
                        ' CreateCells builds cells from the grid's columns, so Cells(0) through
                        ' Cells(6) exist before values are assigned.
                        LINHA.CreateCells(dbg_pesquisa)
                        LINHA.Cells(0).Value = TB.Fields("mes").Value
                        LINHA.Cells(1).Value = TB.Fields("ano").Value
                        LINHA.Cells(2).Value = TB.Fields("nome").Value
                        LINHA.Cells(3).Value = TB.Fields("hora_50").Value
                        LINHA.Cells(4).Value = TB.Fields("valor_50").Value
                        LINHA.Cells(5).Value = TB.Fields("hora_100").Value
                        LINHA.Cells(6).Value = TB.Fields("valor_100").Value

                        'adiciono o objeto as linhas do datagridview
                        dbg_pesquisa.Rows.Add(LINHA)

                        TB.MoveNext()

                    Loop

                End If

                TB.Close()

            Else
                ' The name is checked before the status; if either is blank, a message is shown
                ' and the grid stays empty because it was already cleared.
                MsgBox("Selecione o status do funcionário.", MsgBoxStyle.Information, "Informação.")
                Exit Sub
            End If

        Else
            MsgBox("Selecione o nome do funcionário.", MsgBoxStyle.Information, "Informação.")
            Exit Sub

        End If


    End Sub

    Private Sub bt_pesquisar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        Carregar_Grid()
    End Sub
End Class
