''' <summary>
''' Lists the service records not marked 'Perdido' in a grid, newest first, and lets the user click
''' one to see its customer details, attending user and linked sale number. The clicked record's id
''' is kept in the shared variable vPesquisa0, which the history and save buttons read, so nothing
''' happens there until a row is clicked. The item list is shared by the sale items view and the
''' history view, and each button clears it before filling it. Comando_Sql builds the parameterized
''' command for every query that takes a value, including the insert of a new history note.
''' </summary>
Public Class frm_pesq_acompanha_atendimento
    Private Sub frm_pesq_acompanha_atendimento_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub frm_pesq_acompanha_atendimento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Clearing the selection here keeps the history and save buttons inactive until a grid row
        ' is clicked.
        vPesquisa0 = ""
        Carregar_Atendimentos()
    End Sub
    Private Sub Carregar_Atendimentos()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' A client-side cursor makes RecordCount hold the real row count, which the check below
        ' relies on.
        TB.Open("Select * from atendimento where status <> 'Perdido' order by data_emissao desc", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim linha As DataGridViewRow
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                linha = New DataGridViewRow
                ' CreateCells gives the row the grid's columns, so Cells(0) to Cells(4) map by
                ' position to the grid's column order.
                linha.CreateCells(dbg_atendimento)
                With linha
                    .Cells(0).Value = TB.Fields("id_atendimento").Value
                    .Cells(1).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
                    .Cells(2).Value = TB.Fields("nome_cliente").Value
                    .Cells(3).Value = TB.Fields("status").Value
                    .Cells(4).Value = TB.Fields("id_empresa").Value
                End With

                dbg_atendimento.Rows.Add(linha)
                TB.MoveNext()
            Loop
        End If
        ' Rows are coloured by the column named "status", so that column must be the one filled
        ' from index 3 above.
        For lin As Integer = 0 To dbg_atendimento.RowCount - 1
            If dbg_atendimento.Rows(lin).Cells("status").Value = "Fechado" Then
                dbg_atendimento.Rows(lin).DefaultCellStyle.ForeColor = Color.Green
            ElseIf dbg_atendimento.Rows(lin).Cells("status").Value = "Aberto" Then
                dbg_atendimento.Rows(lin).DefaultCellStyle.ForeColor = Color.Blue
            ElseIf dbg_atendimento.Rows(lin).Cells("status").Value = "Perdido" Then
                dbg_atendimento.Rows(lin).DefaultCellStyle.ForeColor = Color.Red
            ElseIf dbg_atendimento.Rows(lin).Cells("status").Value = "Espera" Then
                dbg_atendimento.Rows(lin).DefaultCellStyle.ForeColor = Color.Brown
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each value becomes a string through &amp; "", so Nothing turns into an empty string.
    ''' Parameters bind in order to the ? marks. The declared size is four times the text length
    ''' with a minimum of 1, so "12345" gets 20 and an empty value gets 4.
    ''' </summary>
    Private Function Comando_Sql(sql As String, ParamArray valores() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        For Each valor As Object In valores
            Dim texto As String = valor & ""
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, texto.Length) * 4, texto))
        Next
        Return cmd
    End Function

    Private Sub dbg_atendimento_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_atendimento.CellContentClick
        ' Column 0 of the current row holds the record id loaded in Carregar_Atendimentos.
        vPesquisa0 = dbg_atendimento(0, dbg_atendimento.CurrentRow.Index).Value
        lst_itens.Items.Clear()
        If vPesquisa0 <> "" Then
            ' Labels are cleared first so values from the previously clicked record don't remain
            ' if the lookup finds nothing or a field fails.
            lbl_data_atendimento.Text = ""
            lbl_nome.Text = ""
            lbl_email.Text = ""
            lbl_telefone.Text = ""
            lbl_venda_nr.Text = ""
            lbl_vendedor.Text = ""
            lbl_atendente.Text = ""

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando_Sql("Select * from atendimento where id_atendimento = ?", vPesquisa0), Type.Missing, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' From here, a line that raises an error, for example a null field assigned to a
                ' label, is skipped, and the remaining labels are still filled.
                On Error Resume Next
                lbl_data_atendimento.Text = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
                lbl_nome.Text = TB.Fields("nome_cliente").Value
                lbl_email.Text = TB.Fields("e_mail").Value
                lbl_telefone.Text = TB.Fields("telefone_01").Value
                lbl_vendedor.Text = TB.Fields("nome_vendedor").Value
                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' The attending user's name comes from the usuario table, using the id_usuario
                ' stored on the service record.
                TBPesq.Open(Comando_Sql("Select * from usuario where id_usuario = ?", TB.Fields("id_usuario").Value), Type.Missing, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TBPesq.RecordCount > 0 Then
                    TBPesq.MoveFirst()
                    lbl_atendente.Text = TBPesq.Fields("nome").Value
                End If

                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' Only the first sale linked to this record is shown.
                TBPesq.Open(Comando_Sql("Select * from venda_a where id_atendimento = ?", vPesquisa0), Type.Missing, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TBPesq.RecordCount > 0 Then
                    TBPesq.MoveFirst()
                    lbl_venda_nr.Text = TBPesq.Fields("id_venda").Value
                End If
            End If
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The sale number label is filled only by clicking a grid row, so this shows nothing
        ' before a record with a sale is picked.
        If lbl_venda_nr.Text <> "" Then
            lst_itens.Items.Clear()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando_Sql("Select * from venda_b where id_venda = ?", lbl_venda_nr.Text), Type.Missing, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While TB.EOF = False
                    vPesquisa3 = ""
                    ' Quantity is right-aligned in 8 characters, so 3 becomes seven spaces and
                    ' "3", followed by two spaces and the description.
                    vPesquisa3 = TB.Fields("quantidade").Value.ToString.PadLeft(8, " ") & "  " & TB.Fields("descricao_produto").Value + ControlChars.Cr
                    ' The second argument is the image index shown beside each item.
                    lst_itens.Items.Add(vPesquisa3, 1)
                    TB.MoveNext()
                Loop
            End If
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If vPesquisa0 <> "" Then
            lst_itens.Items.Clear()
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPesq.Open(Comando_Sql("Select * from historico_atendimento where id_atendimento = ?", vPesquisa0), Type.Missing, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                TBPesq.MoveFirst()
                Do While TBPesq.EOF = False
                    ' History comments go into the same list as sale items, which is why it is
                    ' cleared first.
                    lst_itens.Items.Add(TBPesq.Fields("comentario").Value)
                    TBPesq.MoveNext()
                Loop
            End If
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Opens the panel where a new history note is typed and saved.
        pnl_grava_histórico.Visible = True
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        txt_historico.Text = ""
        pnl_grava_histórico.Visible = False
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If txt_historico.Text <> "" AndAlso vPesquisa0 <> "" Then
            ' The date is stored as yyyy-MM-dd text, and the note is credited to the current user
            ' in vUsuario. Both the text and a selected record are required.
            Comando_Sql("insert into historico_atendimento (id_atendimento,data_lancamento,comentario,id_usuario) values ( ?, ?, ?, ?)", vPesquisa0, Format(Now, "yyyy-MM-dd"), txt_historico.Text, vUsuario).Execute()
            txt_historico.Text = ""
            pnl_grava_histórico.Visible = False
        End If
    End Sub
End Class
