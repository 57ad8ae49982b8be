' Searches overtime records by employee and status and lists them in a grid. On load, the employee
' combo is filled with distinct names from horas_extras. Leaving that combo copies the matching
' id_usuario into a text box, and the search button fills the grid with rows matching both the
' chosen name and status. Every query reuses the shared TB recordset over Conexao, opening and
' closing it within the same method.
Imports ADODB

Public Class frm_pesq_horas_extras

    Private Sub frm_pesq_horas_extras_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress

        ' Enter is swallowed and turned into a Tab, so it moves focus to the next control instead
        ' of reaching the focused one.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub frm_pesq_horas_extras_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

    Private Sub frm_pesq_horas_extras_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Carregar_Funcionario()

        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow

        ' Widths follow the cell order Carregar_Grid fills (mes, ano, nome, hora_50, valor_50,
        ' hora_100, valor_100), so the grid must already hold at least seven columns.
        dbg_pesquisa.Columns(0).Width = 100
        dbg_pesquisa.Columns(1).Width = 70
        dbg_pesquisa.Columns(2).Width = 350
        dbg_pesquisa.Columns(3).Width = 100
        dbg_pesquisa.Columns(4).Width = 70
        dbg_pesquisa.Columns(5).Width = 100
        dbg_pesquisa.Columns(6).Width = 70

    End Sub

    Private Function EscaparSql(valor As String) As String

        ' Doubles backslashes and single quotes so a value can sit inside a quoted SQL literal;
        ' for example a'b becomes a''b and a\b becomes a\\b.
        Return Replace(Replace(valor, "\", "\\"), "'", "''")

    End Function

    Private Sub Carregar_Funcionario()

        TB = New Recordset
        ' A client-side cursor makes RecordCount report the real row count, which the check below
        ' relies on.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select distinct nome from horas_extras order by nome", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' The blank first entry is added only when names exist and lets the user clear the
            ' selection.
            cmb_nome_usuario.Items.Add("")
            Do While Not TB.EOF
                cmb_nome_usuario.Items.Add(TB.Fields("nome").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub

    Private Sub cmb_nome_usuario_LostFocus1(sender As Object, e As EventArgs) Handles cmb_nome_usuario.LostFocus

        If cmb_nome_usuario.Text <> "" Then
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from horas_extras where nome = '" & EscaparSql(cmb_nome_usuario.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' With no match, the text box keeps whatever id it held before; with several rows, the
            ' first row's id is used.
            If TB.RecordCount > 0 Then
                txt_id_usuario.Text = TB.Fields("id_usuario").Value
            End If
            TB.Close()

        End If

    End Sub

    Private Sub Carregar_Grid()

        ' Clearing happens before validation, so a search rejected for a missing name or status
        ' still leaves the grid empty.
        dbg_pesquisa.Rows.Clear()
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        If cmb_nome_usuario.Text <> "" Then

            If cmb_status.Text <> "" Then

                If cmb_status.Text = "Aberto" Then
                    TB.Open("Select * from horas_extras where nome = '" & EscaparSql(cmb_nome_usuario.Text) & "' and status ='" & EscaparSql(cmb_status.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                ElseIf cmb_status.Text = "Descontado" Then
                    TB.Open("Select * from horas_extras where nome = '" & EscaparSql(cmb_nome_usuario.Text) & "' and status ='" & EscaparSql(cmb_status.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                End If


                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    Dim dbrw As DataGridViewRow
                    Do While Not TB.EOF
                        dbrw = New DataGridViewRow
                        dbrw.CreateCells(dbg_pesquisa)
                        ' Cell indexes must stay in step with the column widths set on load.
                        dbrw.Cells(0).Value = TB.Fields("mes").Value
                        dbrw.Cells(1).Value = TB.Fields("ano").Value
                        dbrw.Cells(2).Value = TB.Fields("nome").Value
                        dbrw.Cells(3).Value = TB.Fields("hora_50").Value
                        dbrw.Cells(4).Value = TB.Fields("valor_50").Value
                        dbrw.Cells(5).Value = TB.Fields("hora_100").Value
                        dbrw.Cells(6).Value = TB.Fields("valor_100").Value
                        dbg_pesquisa.Rows.Add(dbrw)
                        TB.MoveNext()
                    Loop

                End If
                TB.Close()

            Else
                MsgBox("Selecione o status do funcionário.", MsgBoxStyle.Information, "Informação.")
            End If


        Else
            MsgBox("Selecione o nome do funcionário.", MsgBoxStyle.Information, "Informação.")
        End If

    End Sub

    Private Sub bt_pesquisar_Click_1(sender As Object, e As EventArgs) Handles bt_pesquisar.Click

        Carregar_Grid()

    End Sub
End Class
