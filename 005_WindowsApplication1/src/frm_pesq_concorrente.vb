''' <summary>
''' Lists, on load, each competitor from the concorrente table in dbg_concorrente beside a count of
''' how often it was named in atendimento records whose data_emissao lies between the two date
''' pickers of frm_pesq_gerenciamento_atendimento. For each competitor row in TB, the same
''' date-range query is reopened in TBPesq and scanned, and vContador adds one for each of the
''' fields concorrente_1, concorrente_2 and concorrente_3 that match. TB, TBPesq, vContador and
''' Conexao are declared outside this class, and the date pickers must be set before this form
''' loads.
''' </summary>
Public Class frm_pesq_concorrente

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_concorrente_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim linha As DataGridViewRow

        dbg_concorrente.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The client-side cursor makes RecordCount reliable for the test below.
        TB.Open("Select * from concorrente", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            While Not TB.EOF
                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' Both date bounds are inclusive and formatted yyyy-MM-dd. The query is run again
                ' for every competitor.
                TBPesq.Open("Select * from atendimento where data_emissao >= '" & Format(frm_pesq_gerenciamento_atendimento.dt_data_inicial.Value, "yyyy-MM-dd") & "' and data_emissao <= '" & Format(frm_pesq_gerenciamento_atendimento.dt_data_final.Value, "yyyy-MM-dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' The count is reset for each competitor, so a competitor with no matching
                ' attendance shows 0.
                vContador = 0
                If TBPesq.RecordCount > 0 Then
                    TBPesq.MoveFirst()

                    While Not TBPesq.EOF

                        ' Each slot is tested on its own, so one attendance that names the same
                        ' competitor in two slots adds 2.
                        If TBPesq.Fields("concorrente_1").Value = TB.Fields("concorrente").Value Then
                            vContador = vContador + 1
                        End If

                        If TBPesq.Fields("concorrente_2").Value = TB.Fields("concorrente").Value Then
                            vContador = vContador + 1
                        End If

                        If TBPesq.Fields("concorrente_3").Value = TB.Fields("concorrente").Value Then
                            vContador = vContador + 1
                        End If

                        TBPesq.MoveNext()
                    End While
                End If
                TBPesq.Close()

                linha = New DataGridViewRow

                linha.CreateCells(dbg_concorrente)
                ' Column 0 holds the competitor name and column 1 its count.
                linha.Cells(0).Value = TB.Fields("concorrente").Value
                linha.Cells(1).Value = vContador

                dbg_concorrente.Rows.Add(linha)

                TB.MoveNext()
            End While
        End If
    End Sub
End Class
