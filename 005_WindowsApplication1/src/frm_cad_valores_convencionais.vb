''' <summary>
''' Lists sale records of the current user that are not planned products and whose promotional value
''' is below 10, and lets the user set a new promotional value for one record chosen by its internal
''' id. Loading turns on key preview and fills the grid. F11 or Button1 runs the save, and Escape or
''' Button2 closes the form. Saving looks up the record and writes the new value. It then clears the
''' inputs and reloads the grid, so a record that no longer meets the listing filter disappears. The
''' form shares the recordsets, the `sql` string and `Conexao` with other code.
''' </summary>
Public Class frm_cad_valores_convencionais

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub frm_cad_valores_convencionais_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.F11 Then
            Salvar_Valor()
        ElseIf e.KeyCode = System.Windows.Forms.Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_valores_convencionais_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Lets the form's KeyDown handler see F11 and Escape even while a text box or the grid has
        ' focus.
        Me.KeyPreview = True
        Atualizar_Grid()
    End Sub

    Private Sub Atualizar_Grid()
        ' The limit is concatenated into the query, so only rows with `valor_promob` below 10 are
        ' listed.
        Dim valor As Double = 10.0
        dbg_produto.Rows.Clear()

        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Single quotes in the user id are doubled so the id stays inside its SQL string literal.
        TBPesq.Open("Select * from venda_b where valor_promob < '" & valor & "' AND produto_planejado = 'Nao' and id_usuario = '" & Replace(vUsuario, "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The client-side cursor gives a real RecordCount, so an empty result skips the loop.
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            Do While Not TBPesq.EOF
                Dim linha As New DataGridViewRow()
                ' From here on, an error in any statement is passed over and execution continues
                ' with the next one.
                On Error Resume Next
                linha.CreateCells(Me.dbg_produto)
                linha.Cells(0).Value = TBPesq.Fields("id_venda").Value
                linha.Cells(1).Value = TBPesq.Fields("id_interno").Value
                linha.Cells(2).Value = TBPesq.Fields("descricao_produto").Value
                dbg_produto.Rows.Add(linha)
                TBPesq.MoveNext()
            Loop
        End If
        TBPesq.Close()
    End Sub

    Private Sub TextBox2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_promob.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        ' A key that SoNumeros maps to 0 is marked handled, so the character never reaches the
        ' text box.
        KeyAscii = SoNumeros(KeyAscii)

        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub Salvar_Valor()
        If txt_id_interno.Text <> "" AndAlso IsNumeric(txt_id_interno.Text) Then
            If IsNumeric(txt_valor_promob.Text) AndAlso CDbl(txt_valor_promob.Text) > 0 Then
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from venda_b where id_interno = '" & CDbl(txt_id_interno.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount = 0 Then
                    MsgBox("Registro não encontrado.", vbInformation, "Informação.")
                    txt_id_interno.Focus()
                Else
                    ' A stored value above 30 counts as already entered. Only a user whose
                    ' `vAltera_Valor_Promob` is not "0" may overwrite it. For example, a stored 35
                    ' with the flag "0" shows the message and updates nothing.
                    If CDbl(TB.Fields("valor_promob").Value) > 30 Then
                        If vAltera_Valor_Promob = "0" Then
                            MsgBox("Lançamento já efetuado. Não permitido fazer alteração. Consulte o gerente", vbInformation, "Informaçao.")
                            txt_id_interno.Focus()
                        Else
                            ' The decimal comma becomes a dot in the SQL text, so 12,5 is written
                            ' as "12.5".
                            sql = "update venda_b set valor_promob = '" & Replace(CDbl(txt_valor_promob.Text).ToString(), ",", ".") & "' where id_interno = '" & CInt(txt_id_interno.Text) & "'"
                            Conexao.Execute(sql)
                            Limpar_Formulario()
                        End If
                    Else
                        sql = "update venda_b set valor_promob = '" & Replace(CDbl(txt_valor_promob.Text).ToString(), ",", ".") & "' where id_interno = '" & CInt(txt_id_interno.Text) & "'"
                        Conexao.Execute(sql)
                        Limpar_Formulario()
                    End If
                End If
                TB.Close()
            Else
                MsgBox("Informe um valor maior que 0 para alteração.", MsgBoxStyle.Information, "Informação.")
            End If

        Else
            MsgBox("Informe um codigo de produto válido.", MsgBoxStyle.Information, "Informação.")
        End If
    End Sub

    Private Sub Limpar_Formulario()
        txt_id_interno.Text = ""
        txt_valor_promob.Text = "0,00"
        dbg_produto.Rows.Clear()
        Atualizar_Grid()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Salvar_Valor()
    End Sub
End Class
