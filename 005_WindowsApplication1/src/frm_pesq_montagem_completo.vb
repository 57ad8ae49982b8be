''' <summary>
''' Loading fills the combo with the names of active users whose cargo is Montador. When the combo
''' loses focus, the chosen name is looked up and its id_usuario is written to txt_montador. The
''' search button queries montagem for that id as id_equipe and places each record in one of three
''' grids by comparing its emission date with the two date pickers. Every method reuses the
''' recordset held in TB, closing any open one before reopening, so each query replaces the previous
''' result set. The search needs txt_montador to be filled, which the focus-loss lookup does.
''' </summary>
Public Class frm_pesq_montagem_completo
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_montagem_completo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Carregar_Montador()
    End Sub

    ''' <summary>
    ''' Names are appended in name order without clearing the combo first; this runs only from the
    ''' Load handler.
    ''' </summary>
    Private Sub Carregar_Montador()

        ' The previous recordset is closed before being replaced, and every query in this form
        ' repeats this step.
        If TB IsNot Nothing AndAlso TB.State <> ADODB.ObjectStateEnum.adStateClosed Then TB.Close()
        TB = New ADODB.Recordset
        ' A client-side cursor gives a real RecordCount, which the check below depends on to
        ' decide whether there are rows to walk.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario where cargo = 'Montador' order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                ' Users whose funcionario_ativo is anything other than "Sim" are left out of the
                ' list.
                If TB.Fields("funcionario_ativo").Value = "Sim" Then
                    cmb_montador.Items.Add(TB.Fields("nome").Value)
                End If
                TB.MoveNext()
            Loop

        End If

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        If txt_montador.Text <> "" Then

            ' All three grids are emptied so a repeated search does not pile new rows onto old
            ' ones.
            dbg_montagem.Rows.Clear()
            dbg_montagem_anterior.Rows.Clear()
            dbg_montagem_posterior.Rows.Clear()


            If TB IsNot Nothing AndAlso TB.State <> ADODB.ObjectStateEnum.adStateClosed Then TB.Close()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            If txt_montador.Text <> "" Then
                ' Backslashes and single quotes are doubled before the id is placed inside the SQL
                ' string literal.
                TB.Open("Select * from montagem where id_equipe = '" & txt_montador.Text.Replace("\", "\\").Replace("'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Else
                TB.Open("Select * from montagem", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            End If

            If TB.RecordCount > 0 Then
                TB.MoveFirst()

                Do While Not TB.EOF
                    ' Grade chooses the target grid: 1 for the earlier grid, 2 for the main grid,
                    ' 3 for the later grid. A grade of 0 adds the record to no grid at all.
                    Dim Grade As Integer = Classificar_Emissao()
                    If Grade = 1 Then
                        Dim Itens As DataGridViewRow = New DataGridViewRow()
                        ' From here on errors are resumed, so a field that fails to read or format
                        ' leaves that cell unset and the loop continues with the next cell.
                        On Error Resume Next
                        Itens.CreateCells(dbg_montagem_anterior)
                        Itens.Cells(0).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
                        Itens.Cells(1).Value = TB.Fields("id_equipe").Value
                        Itens.Cells(2).Value = TB.Fields("id_venda").Value
                        Itens.Cells(3).Value = TB.Fields("id_montagem").Value
                        Itens.Cells(4).Value = TB.Fields("id_cliente").Value & " - " & TB.Fields("nome_cliente").Value
                        Itens.Cells(5).Value = TB.Fields("ambiente").Value
                        Itens.Cells(6).Value = Format(TB.Fields("data_termino_montagem").Value, "dd/MM/yyyy")

                        dbg_montagem_anterior.Rows.Add(Itens)


                    ElseIf Grade = 2 Then

                        Dim Itens As DataGridViewRow = New DataGridViewRow()
                        On Error Resume Next
                        Itens.CreateCells(dbg_montagem)
                        Itens.Cells(0).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
                        Itens.Cells(1).Value = TB.Fields("id_equipe").Value
                        Itens.Cells(2).Value = TB.Fields("id_venda").Value
                        Itens.Cells(3).Value = TB.Fields("id_montagem").Value
                        Itens.Cells(4).Value = TB.Fields("id_cliente").Value & " - " & TB.Fields("nome_cliente").Value
                        Itens.Cells(5).Value = TB.Fields("ambiente").Value
                        Itens.Cells(6).Value = Format(TB.Fields("data_termino_montagem").Value, "dd/MM/yyyy")

                        dbg_montagem.Rows.Add(Itens)

                    ElseIf Grade = 3 Then

                        Dim Itens As DataGridViewRow = New DataGridViewRow()
                        On Error Resume Next
                        Itens.CreateCells(dbg_montagem_posterior)
                        Itens.Cells(0).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
                        Itens.Cells(1).Value = TB.Fields("id_equipe").Value
                        Itens.Cells(2).Value = TB.Fields("id_venda").Value
                        Itens.Cells(3).Value = TB.Fields("id_montagem").Value
                        Itens.Cells(4).Value = TB.Fields("id_cliente").Value & " - " & TB.Fields("nome_cliente").Value
                        Itens.Cells(5).Value = TB.Fields("ambiente").Value
                        Itens.Cells(6).Value = Format(TB.Fields("data_termino_montagem").Value, "dd/MM/yyyy")

                        dbg_montagem_posterior.Rows.Add(Itens)

                    End If
                    ' The advance sits outside every branch so records with grade 0 are still
                    ' stepped past.
                    TB.MoveNext()

                Loop

            End If

        Else
            ' This runs when no montador id has been resolved yet, and focus is sent back to the
            ' combo so one can be chosen.
            MsgBox("Informe o montador para pesquisa.", MsgBoxStyle.Information, "Informação.")
            cmb_montador.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The chosen name is resolved to its id_usuario, which the search then uses as id_equipe. An
    ''' unknown name clears txt_montador and returns focus to the combo.
    ''' </summary>
    Private Sub cmb_montador_LostFocus(sender As Object, e As EventArgs) Handles cmb_montador.LostFocus
        If cmb_montador.Text <> "" Then
            If TB IsNot Nothing AndAlso TB.State <> ADODB.ObjectStateEnum.adStateClosed Then TB.Close()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            TB.Open("Select * from usuario where nome = '" & cmb_montador.Text.Replace("\", "\\").Replace("'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                On Error Resume Next
                ' A blank id leaves txt_montador as it was.
                If TB.Fields("id_usuario").Value <> "" Then
                    txt_montador.Text = TB.Fields("id_usuario").Value
                End If
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.RetryCancel, "Erro na escolha.")
                txt_montador.Text = ""
                cmb_montador.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The current record's data_emissao is compared with each picker's date, formatted as
    ''' dd-MM-yyyy text. An emission date on or between the two picker dates returns 2, one before
    ''' the start returns 1, and one after the end returns 3. If any comparison throws, or if none
    ''' of the conditions holds, the result is 0.
    ''' </summary>
    Private Function Classificar_Emissao() As Integer
        Try
            If TB.Fields("data_emissao").Value < Format(Dt_Data_Inicial.Value, "dd-MM-yyyy") Then Return 1
            If TB.Fields("data_emissao").Value >= Format(Dt_Data_Inicial.Value, "dd-MM-yyyy") And TB.Fields("data_emissao").Value <= Format(Dt_Data_Final.Value, "dd-MM-yyyy") Then Return 2
            If TB.Fields("data_emissao").Value > Format(Dt_Data_Final.Value, "dd-MM-yyyy") Then Return 3
        Catch
        End Try
        Return 0
    End Function

    Private Sub cmb_montador_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_montador.SelectedIndexChanged

    End Sub
End Class
