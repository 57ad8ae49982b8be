' Lists a salesperson's open service records (atendimento) in a grid, filtered by a date range on
' the date column picked with the radio buttons. On load, the logged-in user's code and name are
' filled in and the grid is loaded; F3 or the search button clears and reloads it. vUsuarioAgenda
' holds the user whose records are listed. The shared recordset TB carries the current row from
' Carregar_Grid into Carregar_Linha_Grid and Dentro_Periodo, so those two must run only while
' Carregar_Grid has TB open. Leaving the user code box switches the listed user, but only when the
' logged-in user's cargo is "Gerente".
Imports ADODB
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class frm_rel_agenda_vendedor
    ''' <summary>
    ''' User code whose records Carregar_Grid reads. It is set only on load and after a permitted
    ''' change in txt_id_usuario_LostFocus, so a refused or unknown code leaves it as it was.
    ''' </summary>
    Private vUsuarioAgenda As String = ""

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_rel_agenda_vendedor_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.KeyCode = Keys.F3 Then
            ' Carregar_Grid only appends rows, so the grid is cleared first; otherwise the same
            ' records would appear twice.
            dbg_vendedor.Rows.Clear()
            Carregar_Grid()
        End If
    End Sub

    Private Sub frm_rel_agenda_vendedor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and sent on as Tab, so pressing it moves focus to the next control.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs)
        Carregar_Grid()
    End Sub

    Private Sub frm_rel_agenda_vendedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txt_id_usuario.Text = vUsuario
        vUsuarioAgenda = txt_id_usuario.Text

        TB = New Recordset
        ' A client-side cursor makes RecordCount hold the real row count for the checks below.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Backslashes and single quotes are doubled before the code goes into the SQL literal, so
        ' a code typed as O'B is sent as O''B.
        TB.Open("Select * from usuario where id_usuario = '" & Replace(Replace(txt_id_usuario.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' If no user matches, the name box keeps whatever text it already had.
            txt_nome_usuario.Text = TB.Fields("nome").Value
        End If
        TB.Close()

        dbg_vendedor.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        dbg_vendedor.Columns(0).Width = 70
        dbg_vendedor.Columns(1).Width = 350
        dbg_vendedor.Columns(2).Width = 90
        dbg_vendedor.Columns(3).Width = 90
        dbg_vendedor.Columns(4).Width = 90
        dbg_vendedor.Columns(5).Width = 90
        dbg_vendedor.Columns(6).Width = 100
        Carregar_Grid()
    End Sub

    Private Sub Carregar_Grid()
        TB = New Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Only the chosen user's open records are read here. The date range is applied row by row
        ' in the loop, not in SQL.
        Dim Cmd As New ADODB.Command
        Cmd.ActiveConnection = Conexao
        Cmd.CommandText = "Select * from atendimento where status = 'Aberto' and id_usuario = ?"
        ' The parameter size is at least 1, so an empty code still gives a valid size; a code like
        ' "42" gets size 2.
        Cmd.Parameters.Append(Cmd.CreateParameter("id_usuario", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vUsuarioAgenda)), vUsuarioAgenda))
        TB.Open(Cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            ' From here on, a failing statement is skipped and execution goes on with the next
            ' one, so a bad field in one record does not end the listing.
            On Error Resume Next
            TB.MoveFirst()
            While Not TB.EOF
                ' The first checked option, in the order medição, apresentação, religar, previsão
                ' de fechamento, picks the date column. If none is checked, no row is added.
                If rb_dt_medicao.Checked = True Then
                    If Dentro_Periodo("data_medicao") Then
                        Carregar_Linha_Grid()
                    End If
                Else
                    If rb_dt_apresentacao.Checked = True Then
                        If Dentro_Periodo("data_apresentacao") Then
                            Carregar_Linha_Grid()
                        End If
                    Else
                        If rb_dt_religar.Checked = True Then
                            If Dentro_Periodo("ligar_em") Then
                                Carregar_Linha_Grid()
                            End If
                        Else
                            If opt_previsao_fechamento.Checked = True Then
                                If Dentro_Periodo("data_previsao_fechamento") Then
                                    Carregar_Linha_Grid()
                                End If
                            End If
                        End If
                    End If
                End If
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub Carregar_Linha_Grid()
        Dim Linha As New DataGridViewRow
        ' If a field read or format fails, that cell stays empty and the row is still added.
        On Error Resume Next
        Linha.CreateCells(dbg_vendedor)
        Linha.Cells(0).Value = TB.Fields("id_atendimento").Value
        Linha.Cells(1).Value = TB.Fields("nome_cliente").Value
        Linha.Cells(2).Value = Format(TB.Fields("data_medicao").Value, "dd/MM/yyyy")
        Linha.Cells(3).Value = Format(TB.Fields("data_apresentacao").Value, "dd/MM/yyyy")
        Linha.Cells(4).Value = Format(TB.Fields("data_previsao_fechamento").Value, "dd/MM/yyyy")
        Linha.Cells(5).Value = Format(TB.Fields("ligar_em").Value, "dd/MM/yyyy")
        Linha.Cells(6).Value = TB.Fields("id_usuario").Value
        dbg_vendedor.Rows.Add(Linha)
    End Sub

    ''' <summary>
    ''' An empty or unreadable date is outside the period.
    ''' </summary>
    Private Function Dentro_Periodo(campo As String) As Boolean
        Try
            ' Both bounds are inclusive. Each picker value is formatted as yyyy/MM/dd text before
            ' it is compared with the field.
            Return TB.Fields(campo).Value >= Format(dt_data_inicial.Value, "yyyy/MM/dd") And TB.Fields(campo).Value <= Format(dt_data_final.Value, "yyyy/MM/dd")
        Catch
            Return False
        End Try
    End Function

    Private Function Usuario_Logado_Gerente() As Boolean
        ' Uses its own recordset RS rather than TB, so the caller's open TB row is not disturbed.
        Dim RS As New Recordset
        RS.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim Cmd As New ADODB.Command
        Cmd.ActiveConnection = Conexao
        Cmd.CommandText = "Select * from usuario where id_usuario = ?"
        ' Checks vUsuario, the logged-in user, not the code typed in the box.
        Cmd.Parameters.Append(Cmd.CreateParameter("id_usuario", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vUsuario)), vUsuario))
        RS.Open(Cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Assigning to the function name sets the return value. It stays False when the user is
        ' not found or the cargo differs.
        Usuario_Logado_Gerente = False
        If RS.RecordCount > 0 Then
            RS.MoveFirst()
            If RS.Fields("cargo").Value = "Gerente" Then Usuario_Logado_Gerente = True
        End If
        RS.Close()
    End Function

    Private Sub bt_pesquisar_Click_1(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        dbg_vendedor.Rows.Clear()
        Carregar_Grid()
    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub txt_id_usuario_LostFocus(sender As Object, e As EventArgs) Handles txt_id_usuario.LostFocus
        TB = New Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario where id_usuario = '" & Replace(Replace(txt_id_usuario.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The typed code must exist before permission is checked. An unknown code shows a message
        ' and clears the box.
        If TB.RecordCount > 0 Then
            ' Only a logged-in user whose cargo is "Gerente" may change the code. Otherwise a message
            ' is shown and the grid is left unchanged.
            If Usuario_Logado_Gerente() Then
                TB.MoveFirst()
                txt_nome_usuario.Text = TB.Fields("nome").Value
                vUsuarioAgenda = txt_id_usuario.Text
            Else
                MsgBox("Você não tem permissão para alterar código.", vbInformation, "Informação.")
                TB.Close()
                ' A refusal exits here, so vUsuarioAgenda and the grid keep the previous user.
                Exit Sub
            End If
            TB.Close()

            ' Column 1 is set to 250 here, while the load sets it to 350.
            dbg_vendedor.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
            dbg_vendedor.Columns(0).Width = 70
            dbg_vendedor.Columns(1).Width = 250
            dbg_vendedor.Columns(2).Width = 90
            dbg_vendedor.Columns(3).Width = 90
            dbg_vendedor.Columns(4).Width = 90
            dbg_vendedor.Columns(5).Width = 90
            dbg_vendedor.Columns(6).Width = 100
            dbg_vendedor.Rows.Clear()
            Carregar_Grid()
        Else
            MsgBox("Usuário não encontrado.", vbInformation, "Informação.")
            ' Clearing the box leaves vUsuarioAgenda unchanged, so the grid still shows the
            ' previous user's records.
            txt_id_usuario.Text = ""
        End If
    End Sub
End Class
