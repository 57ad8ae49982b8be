' Lists service records from the atendimento table in a grid, optionally filtered by architect and
' by status. On load the architect combo is filled with every architect name. Leaving the combo
' turns the chosen name into an id, which is kept in txt_arquiteto. The search button builds its
' query from that id and the status combo, then adds one grid row per record, with a sales total
' looked up from venda_a. The recordset TB is reassigned by each handler, so an open one is closed
' before it is replaced.
Imports ADODB
Public Class frm_pesq_gerenciamento_arquiteto

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_gerenciamento_arquiteto_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Carregar_Fornecedor()

    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so the value can sit inside a quoted SQL literal; for
    ''' example O'Brien becomes O''Brien and a\b becomes a\\b.
    ''' </summary>
    Private Function SqlTexto(valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    Private Sub Carregar_Fornecedor()

        cmb_arquiteto.Items.Clear()

        TB = New ADODB.Recordset

        ' A client-side cursor makes RecordCount return the real row count, which the checks below
        ' depend on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open("Select * from arquiteto order by nome", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then

            Do While Not TB.EOF

                cmb_arquiteto.Items.Add(TB.Fields!nome.Value)

                TB.MoveNext()
            Loop
        End If

    End Sub

    Private Sub cmb_arquiteto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_arquiteto.SelectedIndexChanged

    End Sub

    Private Sub cmb_arquiteto_LostFocus(sender As Object, e As EventArgs) Handles cmb_arquiteto.LostFocus
        If cmb_arquiteto.Text <> "" Then

            ' Closes the recordset left open by a previous query before a new one replaces it.
            If TB IsNot Nothing AndAlso TB.State = ObjectStateEnum.adStateOpen Then TB.Close()
            TB = New ADODB.Recordset

            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            TB.Open("Select * from arquiteto where nome = '" & SqlTexto(cmb_arquiteto.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            ' Only an exact name match is accepted, and the first matching row supplies the id. On
            ' a miss the id is cleared, so the next search is not filtered by architect.
            If TB.RecordCount > 0 Then
                txt_arquiteto.Text = TB.Fields!id_arquiteto.Value
            Else
                MsgBox("Registro não encontrado.", vbInformation, "Informação")
                txt_arquiteto.Text = ""
            End If
        Else
            txt_arquiteto.Text = ""
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        dbg_consulta.Rows.Clear()
        If TB IsNot Nothing AndAlso TB.State = ObjectStateEnum.adStateOpen Then TB.Close()
        TB = New ADODB.Recordset

        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        ' An empty id or an empty status drops that filter, which gives four query variants, down
        ' to selecting every record.
        If txt_arquiteto.Text <> "" Then

            If cmb_status_atendimento.Text = "" Then
                TB.Open("Select * from atendimento where id_arquiteto = '" & SqlTexto(txt_arquiteto.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Else
                TB.Open("Select * from atendimento where id_arquiteto = '" & SqlTexto(txt_arquiteto.Text) & "' and status = '" & SqlTexto(cmb_status_atendimento.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            End If
        Else


            If cmb_status_atendimento.Text = "" Then
                TB.Open("Select * from atendimento", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Else
                TB.Open("Select * from atendimento where status = '" & SqlTexto(cmb_status_atendimento.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            End If
        End If


        If TB.RecordCount > 0 Then

            Do While Not TB.EOF

                ' Records with an empty architect id are skipped and never shown.
                If TB.Fields!id_arquiteto.Value <> "" Then
                    ' From here, a failing statement is skipped and execution continues with the
                    ' next one, so a row can still be added with some cells left blank.
                    On Error Resume Next
                    Dim row As New DataGridViewRow()
                    row.CreateCells(dbg_consulta)

                    row.Cells(0).Value = (TB.Fields!id_atendimento.Value)
                    row.Cells(1).Value = Format(TB.Fields!data_emissao.Value, "dd/MM/yyyy")
                    row.Cells(2).Value = (TB.Fields!id_usuario.Value)
                    row.Cells(3).Value = (TB.Fields!nome_cliente.Value)
                    row.Cells(4).Value = (TB.Fields!nome_arquiteto.Value)
                    ' The investment is shown with two decimals; for example 1234.5 is shown as
                    ' 1234.50.
                    row.Cells(5).Value = Format(TB.Fields!perspectiva_investimento.Value, "#0.00")
                    row.Cells(6).Value = Format(TB.Fields!ligar_em.Value, "dd/MM/yyyy")
                    row.Cells(7).Value = (TB.Fields!status.Value)

                    ' Each record triggers its own query on venda_a. Only the first matching
                    ' sale's total_geral fills column 8; with no sale, that cell stays empty.
                    TBPesq = New ADODB.Recordset

                    TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                    TBPesq.Open("Select * from venda_a where id_atendimento = '" & TB.Fields!id_atendimento.Value & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                    If TBPesq.RecordCount > 0 Then
                        row.Cells(8).Value = Format(TBPesq.Fields!total_geral.Value, "Currency")

                    End If
                    TBPesq.Close()
                    dbg_consulta.Rows.Add(row)
                End If

                TB.MoveNext()

            Loop

        End If
    End Sub
End Class
