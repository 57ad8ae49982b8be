''' <summary>
''' Lists the current company's open service records whose measurement date is on or after the date
''' chosen on the sales form, filling the grid once when the form loads. The company id is read from
''' frm_menu and the date from frm_cad_vender, so both must hold values before this form opens. It
''' uses the shared TBPesq recordset and Conexao connection, and closes the recordset before
''' returning.
''' </summary>
Public Class frm_pesq_agenda_medicao
    Private Sub frm_pesq_agenda_medicao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_agenda_medicao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dbg_medicoes.AlternatingRowsDefaultCellStyle.BackColor = Color.LightBlue

        ' Clearing the rows first keeps a reload from adding the same records twice.
        dbg_medicoes.Rows.Clear()

        TBPesq = New ADODB.Recordset
        ' A client-side cursor makes RecordCount return the real row count, which the check below
        ' depends on.
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from atendimento where id_empresa = ? and " _
        & "status = 'Aberto' and data_medicao >= ?"
        cmd.Parameters.Append(cmd.CreateParameter("id_empresa", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, frm_menu.TXT_ID_EMPRESA.Text))
        ' The date is sent as ten-character yyyy-MM-dd text, so the >= test compares it in that
        ' form.
        cmd.Parameters.Append(cmd.CreateParameter("data_medicao", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 10, Format(frm_cad_vender.DT_DATA_MEDICAO.Value, "yyyy-MM-dd")))

        TBPesq.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            Do While Not TBPesq.EOF
                Dim linha As New DataGridViewRow
                linha.CreateCells(dbg_medicoes)

                linha.Cells(0).Value = Format(TBPesq.Fields("data_medicao").Value, "dd/MM/yyyy")

                linha.Cells(1).Value = TBPesq.Fields("nome_vendedor").Value
                linha.Cells(2).Value = TBPesq.Fields("nome_cliente").Value
                linha.Cells(3).Value = TBPesq.Fields("bairro").Value

                dbg_medicoes.Rows.Add(linha)
                TBPesq.MoveNext()
            Loop
        End If
        ' Closing releases the shared recordset so other forms can reopen it.
        TBPesq.Close()
    End Sub

    Private Sub BT_SAIR_Click(sender As Object, e As EventArgs) Handles BT_SAIR.Click
        Me.Close()
    End Sub
End Class
