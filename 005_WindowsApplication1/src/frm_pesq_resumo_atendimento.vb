''' <summary>
''' Form that lists customer service records for one user and one status. On load, the name combo is
''' filled with users whose cargo is Vendedor or Gerente. Leaving the combo looks up the typed name
''' and puts its id_usuario in txt_id_usuario, which the search button requires before it queries.
''' The search reads matching atendimento rows into TB and keeps only rows whose data_emissao falls
''' in the picked date range. Each kept row is added to the grid through CARREGAR_GRID, and its
''' perspectiva_investimento is added to a running total. TB, vContador and vValor are shared with
''' CARREGAR_GRID, which reads whatever row TB currently points at.
''' </summary>
Public Class frm_pesq_resumo_atendimento
    Private Sub frm_pesq_resumo_atendimento_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F4 Then
            Rotina_Pesquisar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub Rotina_Pesquisar()

    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_resumo_atendimento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Carregar_Usuario()

        dbg_resumo.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        ' Column indexes 0 to 5 must exist in the grid, since CARREGAR_GRID also fills six cells.
        dbg_resumo.Columns(0).Width = 130
        dbg_resumo.Columns(1).Width = 75
        dbg_resumo.Columns(2).Width = 265
        dbg_resumo.Columns(3).Width = 70
        dbg_resumo.Columns(4).Width = 30
        dbg_resumo.Columns(5).Width = 80
    End Sub

    Private Sub Carregar_Usuario()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario where cargo = 'Vendedor' OR cargo = 'Gerente' order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The client-side cursor set above is what lets RecordCount report the real row count
        ' here.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                cmb_nome_usuario.Items.Add(TB("nome").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub

    Private Function Sql_Texto(ByVal valor As String) As String
        ' Backslashes are doubled first and single quotes next, so ab'c becomes ab''c inside the
        ' quoted SQL literal.
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    Private Sub cmb_nome_usuario_LostFocus(sender As Object, e As EventArgs) Handles cmb_nome_usuario.LostFocus
        If cmb_nome_usuario.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from usuario where nome = '" & Sql_Texto(cmb_nome_usuario.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' When several users share the name, only the first matching row's id is used.
                txt_id_usuario.Text = TB("id_usuario").Value
            Else
                txt_id_usuario.Text = ""
                MsgBox("Usuário não encontrado.", MsgBoxStyle.Information, "Informação")
            End If
            TB.Close()
        End If
    End Sub

    Private Sub cmb_nome_usuario_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_nome_usuario.SelectedIndexChanged

    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        If txt_id_usuario.Text <> "" Then
            If cmb_status.Text <> "" Then
                dbg_resumo.Rows.Clear()
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from atendimento where id_usuario = '" & Sql_Texto(txt_id_usuario.Text) & "' and status = '" & Sql_Texto(cmb_status.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' The total is reset before the row check so that an empty result shows 0.00 in
                ' the total box.
                vValor = 0
                If TB.RecordCount > 0 Then
                    vContador = 1
                    vValor = 0
                    TB.MoveFirst()
                    Do While TB.EOF = False
                        ' data_emissao is formatted as dd/MM/yyyy text before the comparison; rows
                        ' outside the range are skipped without advancing the counter or the
                        ' total.
                        If (Format(TB("data_emissao").Value, "dd/MM/yyyy") >= dt_data_inicial.Value.Date) And (Format(TB("data_emissao").Value, "dd/MM/yyyy") <= dt_data_final.Value) Then
                            CARREGAR_GRID()
                            vContador = vContador + 1
                            vValor = vValor + TB("perspectiva_investimento").Value
                        End If
                        TB.MoveNext()
                    Loop
                End If
                ' For example, kept rows of 1500 and 250.5 give 1750.50.
                txt_perspectiva_investimento.Text = Format(vValor, "#0.00")
                TB.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Must run inside the read loop before MoveNext, since it copies the current TB row; cell 4
    ''' gets vContador, the 1-based position among kept rows.
    ''' </summary>
    Private Sub CARREGAR_GRID()
        Dim linha As New DataGridViewRow

        linha.CreateCells(dbg_resumo)
        linha.Cells(0).Value = TB("id_usuario").Value
        linha.Cells(1).Value = Format(TB("data_emissao").Value, "dd/MM/yyyy")
        linha.Cells(2).Value = TB("nome_cliente").Value
        linha.Cells(3).Value = Format(TB("perspectiva_investimento").Value, "##0.00")
        linha.Cells(4).Value = vContador
        linha.Cells(5).Value = TB("ligar_em").Value
        dbg_resumo.Rows.Add(linha)
    End Sub
End Class
