''' <summary>
''' Registration form for cars: it looks up, inserts, updates and deletes rows of the carro table,
''' keyed by the plate typed in txt_placa. Leaving the plate box loads any matching record into the
''' model and km boxes. Save checks whether the plate already exists, then calls either Gravar_BD or
''' Alterar_Bd while the recordset it opened is still open, and closes it afterwards. All SQL is
''' built by concatenating field text passed through Texto_Sql. The same actions can be triggered by
''' function keys or by buttons, and both paths share the Rotina_ routines.
''' </summary>
Public Class frm_cad_carro

    Private Sub frm_cad_carro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' F2 saves, F3 deletes, F4 opens the search form as an MDI child of frm_menu, F5 clears
        ' and Escape closes; any other key is left alone.
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then
            frm_pesq_carro.MdiParent = frm_menu
            frm_pesq_carro.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub frm_cad_carro_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' Enter is marked handled and turned into a Tab, so pressing Enter moves focus to the
            ' next control in tab order.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub


    Private Sub frm_cad_carro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        limpar_form()
        txt_placa.Focus()
    End Sub

    Private Sub limpar_form()
        txt_placa.Text = "" : txt_modelo.Text = "" : txt_km_rodado.Text = ""
    End Sub

    Private Function Texto_Sql(ByVal valor As String) As String
        ' Doubles backslashes and single quotes so the text stays inside a quoted SQL literal; for
        ' example O'Neil becomes O''Neil.
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub
    Private Sub Rotina_Limpar()
        limpar_form()
        txt_placa.Focus()
    End Sub

    Private Sub Atualizar_Form()
        ' A null model or km shows as an empty box. Any other field that fails to convert is
        ' skipped, and its box keeps its earlier text while the other fields are still copied.
        On Error Resume Next

        txt_placa.Text = TB.Fields.Item("placa").Value
        txt_modelo.Text = TB.Fields.Item("modelo").Value & ""
        txt_km_rodado.Text = TB.Fields.Item("km").Value & ""

    End Sub

    Private Sub txt_placa_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_placa.LostFocus

        On Error GoTo L0
        ' An empty plate skips the lookup, so the model and km boxes keep whatever they already
        ' show.
        If txt_placa.Text <> "" Then
            TB = New ADODB.Recordset
            ' A client-side cursor makes RecordCount report the real number of rows, which the
            ' check below depends on.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from carro where placa = '" & Texto_Sql(txt_placa.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Atualizar_Form reads from the open recordset, so it must run before the Close below.
            If TB.RecordCount > 0 Then
                Atualizar_Form()
            Else
                ' For an unknown plate, the model and km boxes are cleared so the previous car's
                ' data is not carried into a new record, while the typed plate is kept.
                txt_modelo.Text = "" : txt_km_rodado.Text = ""
            End If
            TB.Close()
        End If
        On Error GoTo 0
        Exit Sub
L0:
        ' Any failure in the lookup, including opening the query, ends up here and returns focus
        ' to the plate box.
        MsgBox("Dado inválido.", MsgBoxStyle.Critical, "Erro.") : txt_placa.Focus()
    End Sub

    Private Sub txt_placa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_placa.TextChanged

    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub
    Private Sub Rotina_Salvar()
        ' Plate and model are required, but km is not and may be saved as an empty string.
        If txt_placa.Text <> "" Then
            If txt_modelo.Text <> "" Then
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from carro where placa = '" & Texto_Sql(txt_placa.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                ' No match means an insert; one or more matches mean an update of every row with
                ' that plate.
                If TB.RecordCount = 0 Then
                    Call Gravar_BD()
                Else
                    Call Alterar_Bd()
                End If
                ' Gravar_BD and Alterar_Bd trap their own errors, so the form is cleared even
                ' after a failed write.
                TB.Close()
                limpar_form()
                txt_placa.Focus()
            Else
                MsgBox("Informe o modelo do carro.", MsgBoxStyle.Critical, "Erro.")
                txt_modelo.Focus()
            End If
        Else
            MsgBox("Informe a placa do carro.", MsgBoxStyle.Critical, "Erro.")
            txt_placa.Focus()
        End If
    End Sub

    Private Sub Gravar_BD()

        On Error GoTo L0
        ' Km is written as a quoted text literal; for example plate ABC, model Gol and km 100
        ' produce values ('ABC','Gol','100').
        sql = "insert into carro(placa,modelo,km) values ('" & Texto_Sql(txt_placa.Text) & "','" & Texto_Sql(txt_modelo.Text) & _
        "','" & Texto_Sql(txt_km_rodado.Text) & "')"
        Debug.Print(sql)
        Conexao.Execute(sql)
        On Error GoTo 0
        Exit Sub
L0:
        MsgBox("Houve um problema na gravação do registro.Copie a próxima tela e envie para suporte@empresa.example", MsgBoxStyle.Critical, "Erro.")
        ' The second box shows the failed statement itself.
        MsgBox(sql)
    End Sub

    Private Sub Alterar_Bd()
        On Error GoTo L0

        ' The plate is only used to select rows and is never changed by an update.
        sql = "update carro set modelo = '" & Texto_Sql(txt_modelo.Text) & "'," & "km = '" & Texto_Sql(txt_km_rodado.Text) & _
                "' where placa = '" & Texto_Sql(txt_placa.Text) & "'"
        Debug.Print(sql)
        Conexao.Execute(sql)
        On Error GoTo 0
        Exit Sub
L0:
        MsgBox("Houve um problema na gravação do registro.Copie a próxima tela e envie para suporte@empresa.example", MsgBoxStyle.Critical, "Erro.")
        MsgBox(sql)
    End Sub

    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Rotina_Excluir()
    End Sub

    Private Sub Rotina_Excluir()
        If txt_placa.Text <> "" Then
            ' Only a Yes answer deletes; No leaves the form as it is.
            vPergunta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Exclusão.")
            If vPergunta = vbYes Then
                ' Runs even when no row has that plate, and the form is cleared in either case.
                Conexao.Execute("delete from carro where placa = '" & Texto_Sql(txt_placa.Text) & "'")
                limpar_form()
                txt_placa.Focus()
            End If
        Else
            MsgBox("Selecione um registro para exclusão.", MsgBoxStyle.Critical, "Erro.")
            txt_placa.Focus()
        End If
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        ' Same action as the F4 key.
        frm_pesq_carro.MdiParent = frm_menu
        frm_pesq_carro.Show()

    End Sub
End Class
