''' <summary>
''' A data-entry form that creates, updates, looks up and deletes rows of the conta_contabil table,
''' driven by buttons and matching function keys. Every statement is built as SQL text and run on
''' the shared Conexao connection, with each typed value passed through Escapar_Texto first, and all
''' reads reuse the shared recordset TB, which each routine opens and closes itself. Leaving the id
''' box loads a stored record through Atualizar_Form, while leaving the history combo turns its
''' description into a history id. On save, an empty id means insert with the next number and a
''' filled id means update, so clearing the form is what switches between the two. Load fills the
''' history combo before any editing.
''' </summary>
Public Class frm_cad_conta_contabil

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()

    End Sub
    ''' <summary>
    ''' Clearing the id is what makes the next save insert instead of update, and focus goes back to
    ''' the id box so another record can be typed straight away.
    ''' </summary>
    Private Sub Rotina_Limpar()
        txt_id_conta_contabil.Text = ""
        txt_descricao_conta_contabil.Text = ""
        txt_id_historico_conta.Text = ""
        cmb_descricao_historico_conta.Text = ""
        cmb_sim_nao.Text = ""
        cmb_tipo_despesa.Text = ""
        txt_id_conta_contabil.Focus()
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so the value can sit inside a single-quoted SQL
    ''' literal; for example it's becomes it''s.
    ''' </summary>
    Private Function Escapar_Texto(ByVal valor As String) As String
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        ' Opens the search form as a child window of frm_menu, the same way the F4 key does.
        frm_pesq_conta_contabil.MdiParent = frm_menu
        frm_pesq_conta_contabil.Show()

    End Sub

    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Rotina_Excluir()
    End Sub
    Private Sub Rotina_Excluir()
        ' An empty id means no record is loaded, so there is nothing to delete.
        If txt_id_conta_contabil.Text = "" Then Exit Sub
        Conexao.Execute("delete from conta_contabil where id_conta_contabil = '" & Escapar_Texto(txt_id_conta_contabil.Text) & "'")
        MsgBox("Registro excluído com sucesso.", MsgBoxStyle.Information, "Informação.")
        Rotina_Limpar()
    End Sub
    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()

    End Sub
    Private Sub Rotina_Salvar()
        ' Checks run in order, description first and then history id, and the first failure stops
        ' the save.
        If txt_descricao_conta_contabil.Text = "" Then
            MsgBox("Informe a descrição do histórico.", MsgBoxStyle.Information, "Informação.")
            txt_descricao_conta_contabil.Focus()
            Exit Sub
        End If


        ' The history id is only filled when the combo lookup succeeds, so focus goes to the combo
        ' rather than the id box.
        If txt_id_historico_conta.Text = "" Then
            MsgBox("Informe o histórico de conta.", MsgBoxStyle.Information, "Informação.")

            cmb_descricao_historico_conta.Focus()

            Exit Sub
        End If


        ' An empty id means a new record, and its id is worked out here from the stored ids.
        If txt_id_conta_contabil.Text = "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Sorting by id lets MoveLast land on the highest id, because all ids are stored as
            ' six-digit zero-padded text.
            TB.Open("Select * from conta_contabil order by id_conta_contabil", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveLast()
                ' The text id is converted to a number before the addition, so "000041" gives 42;
                ' the next line pads it back to "000042".
                txt_id_conta_contabil.Text = TB.Fields("id_conta_contabil").Value + 1
                txt_id_conta_contabil.Text = txt_id_conta_contabil.Text.PadLeft(6, "0")

            Else
                ' An empty table starts the numbering at 000001.
                txt_id_conta_contabil.Text = "000001"

            End If

            sql = "insert into conta_contabil (id_conta_contabil,descricao_conta_contabil,id_historico_conta,descricao_historico_conta,somar_balancete,tipo_despesa) values ('" & Escapar_Texto(txt_id_conta_contabil.Text) & "', '" & Escapar_Texto(txt_descricao_conta_contabil.Text) & "','" & Escapar_Texto(txt_id_historico_conta.Text) & "','" & Escapar_Texto(cmb_descricao_historico_conta.Text) & "','" & Escapar_Texto(cmb_sim_nao.Text) & "','" & Escapar_Texto(cmb_tipo_despesa.Text) & "')"
            Conexao.Execute(sql)
            TB.Close()
            ' The form is cleared after the insert, so the new id is not left on screen.
            Rotina_Limpar()


        Else

            ' The update is keyed by id, which the id LostFocus handler has already checked
            ' against the table and padded.
            sql = "update conta_contabil set descricao_conta_contabil = '" & Escapar_Texto(txt_descricao_conta_contabil.Text) & "', id_historico_conta = '" & Escapar_Texto(txt_id_historico_conta.Text) & "', somar_balancete = '" & Escapar_Texto(cmb_sim_nao.Text) & "', tipo_despesa = '" & Escapar_Texto(cmb_tipo_despesa.Text) & "', descricao_historico_conta = '" & Escapar_Texto(cmb_descricao_historico_conta.Text) & "' where id_conta_contabil = '" & Escapar_Texto(txt_id_conta_contabil.Text) & "'"

            Conexao.Execute(sql)
            Rotina_Limpar()

        End If
    End Sub

    ''' <summary>
    ''' Function keys repeat the buttons: F2 save, F3 delete, F4 search, F5 clear and Esc close.
    ''' </summary>
    Private Sub frm_cad_conta_contabil_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()


        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Excluir()


        ElseIf e.KeyCode = Keys.F4 Then
            frm_pesq_conta_contabil.MdiParent = frm_menu
            frm_pesq_conta_contabil.Show()


        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()


        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()


        End If

    End Sub

    Private Sub frm_cad_conta_contabil_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and sent on as Tab, so pressing Enter moves to the next field.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If


    End Sub

    Private Sub frm_cad_conta_contabil_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carregar_Historico_Conta()

    End Sub
    ''' <summary>
    ''' Items are added without clearing the list first, so calling this more than once would repeat
    ''' every description; it runs only on Load.
    ''' </summary>
    Private Sub Carregar_Historico_Conta()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from historico_conta order by descricao_historico", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While Not TB.EOF = True

                cmb_descricao_historico_conta.Items.Add(TB.Fields("descricao_historico").Value)

                TB.MoveNext()

            Loop

        End If

        TB.Close()

    End Sub

    ''' <summary>
    ''' Looks up the typed or chosen description and copies the first match's id; an unknown
    ''' description empties the id so saving is refused, and an empty combo leaves the id unchanged.
    ''' </summary>
    Private Sub cmb_descricao_historico_conta_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_descricao_historico_conta.LostFocus

        If Not cmb_descricao_historico_conta.Text = "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from historico_conta where descricao_historico = '" & Escapar_Texto(cmb_descricao_historico_conta.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then

                txt_id_historico_conta.Text = TB.Fields("id_historico_conta").Value

            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
                txt_id_historico_conta.Text = ""

            End If

            TB.Close()

        End If

    End Sub

    Private Sub txt_id_conta_contabil_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_conta_contabil.LostFocus
        If Not txt_id_conta_contabil.Text = "" Then
            ' Padding first lets a short entry such as 42 match the stored text 000042.
            txt_id_conta_contabil.Text = txt_id_conta_contabil.Text.PadLeft(6, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from conta_contabil where id_conta_contabil = '" & Escapar_Texto(txt_id_conta_contabil.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Atualizar_Form()
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
                ' An unknown id is removed and focus returned, so the form never holds an id that
                ' is not in the table.
                txt_id_conta_contabil.Text = ""
                txt_id_conta_contabil.Focus()
            End If
            TB.Close()
        End If

    End Sub
    ''' <summary>
    ''' Reads the current row of TB, which the caller must open and place on a record before calling
    ''' and close afterwards; the controls are emptied before error trapping starts, so no value
    ''' from an earlier record can remain.
    ''' </summary>
    Private Sub Atualizar_Form()
        ' A field that cannot be assigned is skipped, and that control is left empty.
        txt_descricao_conta_contabil.Text = ""
        txt_id_historico_conta.Text = ""
        cmb_descricao_historico_conta.Text = ""
        cmb_sim_nao.Text = ""
        cmb_tipo_despesa.Text = ""
        On Error Resume Next

        txt_id_conta_contabil.Text = TB.Fields("id_conta_contabil").Value
        txt_descricao_conta_contabil.Text = TB.Fields("descricao_conta_contabil").Value
        txt_id_historico_conta.Text = TB.Fields("id_historico_conta").Value
        cmb_descricao_historico_conta.Text = TB.Fields("descricao_historico_conta").Value
        cmb_sim_nao.Text = TB.Fields("somar_balancete").Value
        cmb_tipo_despesa.Text = TB.Fields("tipo_despesa").Value


    End Sub

End Class
