' Lists the clients whose birth day and month match the two typed values, loading them from the
' cliente table through the shared Conexao into the grid. Rows whose formatted birth date equals
' their formatted registration date are then coloured red. Double-clicking a row copies its first
' cell into vPesquisa0.
Imports ADODB

Public Class frm_pesq_aniversariante

    Private Sub bt_pesquisar_aniversariantes_Click(sender As Object, e As EventArgs) Handles bt_pesquisar_aniversariantes.Click
        If txt_dia.Text <> "" Then
            If txt_mes.Text <> "" Then
                ' Both boxes must be non-empty; old results are cleared before each search.
                dbg_aniversariante.Rows.Clear()
                Dim i As Integer

                TB = New ADODB.Recordset
                ' A client-side cursor makes RecordCount known before the loop.
                TB.CursorLocation = CursorLocationEnum.adUseClient
                ' Compares characters 9-10 and 6-7 of data_nascimento, which are day and month for
                ' yyyy-mm-dd text; typing "5" gives Val 5 and then "05".
                TB.Open("Select * from cliente where mid(data_nascimento,9,2) = '" & Format(Val(txt_dia.Text), "00") & "' and mid(data_nascimento,6,2) = '" & Format(Val(txt_mes.Text), "00") & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)
                If TB.RecordCount > 0 Then
                    Dim Lin As DataGridViewRow
                    TB.MoveFirst()
                    Do While Not TB.EOF

                        ''' VERIFICANDO OS ANIVERSARIANTES E COLOCANDO SUAS DATAS EM VERMELHO '''
                        On Error Resume Next

                        Lin = New DataGridViewRow
                        Lin.CreateCells(dbg_aniversariante)
                        Lin.Cells(0).Value = TB.Fields("razao_social").Value
                        Lin.Cells(1).Value = Format(TB.Fields("data_nascimento").Value, "dd/MM/yyyy")
                        Lin.Cells(2).Value = TB.Fields("telefone_1").Value
                        Lin.Cells(3).Value = TB.Fields("celular").Value
                        Lin.Cells(4).Value = TB.Fields("e_mail").Value
                        Lin.Cells(5).Value = Format(TB.Fields("data_cadastro").Value, "dd/MM/yyyy")

                        dbg_aniversariante.Rows.Add(Lin)
                        TB.MoveNext()
                    Loop
                End If
                TB.Close()

                For i = 0 To dbg_aniversariante.RowCount - 1
                    ' The test compares the dd/MM/yyyy strings written into columns 1 and 5.
                    If dbg_aniversariante.Rows(i).Cells(1).Value = dbg_aniversariante.Rows(i).Cells(5).Value Then
                        dbg_aniversariante.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                    End If
                Next
            End If
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub dbg_aniversariante_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_aniversariante.CellContentClick

    End Sub

    Private Sub dbg_aniversariante_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_aniversariante.CellDoubleClick
        ' Column 0 holds razao_social, so the selected client's name is stored.
        vPesquisa0 = dbg_aniversariante.Item(0, dbg_aniversariante.CurrentRow.Index).Value
    End Sub

    Private Sub frm_pesq_aniversariante_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
