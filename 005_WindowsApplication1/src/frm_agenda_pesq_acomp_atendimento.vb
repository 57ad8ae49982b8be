''' <summary>
''' Lists the follow-up history of one attendance in the grid when the form loads, and Button14
''' closes the form. Each historico_atendimento row whose id_atendimento equals vPesquisa0 becomes
''' one grid row holding its entry date and comment.
''' </summary>
Public Class frm_agenda_pesq_acomp_atendimento
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Me.Close()
    End Sub

    Private Sub frm_agenda_pesq_acomp_atendimento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Carregar_Acompanhamento()
    End Sub

    Private Sub Carregar_Acompanhamento()
        ' Clearing first keeps a repeated load from appending duplicate rows.
        dbg_acompanhamento.Rows.Clear()
        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim Cmd As New ADODB.Command
        Cmd.ActiveConnection = Conexao
        Cmd.CommandText = "Select * from historico_atendimento where id_atendimento = ?"
        ' Appending "" turns a Nothing vPesquisa0 into an empty string, so the parameter always
        ' has a value.
        Cmd.Parameters.Append(Cmd.CreateParameter("id_atendimento", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, vPesquisa0 & ""))
        TBPesq.Open(Cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The client-side cursor gives a usable RecordCount, and with no matches the grid stays
        ' empty.
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            Do While Not TBPesq.EOF
                Dim Row As New DataGridViewRow
                Row.CreateCells(dbg_acompanhamento)
                ' A null date shows as an empty cell; otherwise it is written as day-month-year
                ' with dashes.
                Row.Cells(0).Value = If(IsDBNull(TBPesq("data_lancamento").Value), "", Format(TBPesq("data_lancamento").Value, "dd-MM-yyyy"))
                Row.Cells(1).Value = TBPesq("comentario").Value
                dbg_acompanhamento.Rows.Add(Row)
                TBPesq.MoveNext()
            Loop
        End If
        TBPesq.Close()
    End Sub
End Class
