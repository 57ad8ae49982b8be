' Windows Forms screen for adding, changing and deleting tipo_despesa rows through the shared
' ADODB connection in Conexao. The buttons and the keys F2 to F5 call the save, delete, search and
' clear routines. The two text boxes hold all of the form's state, and an empty id means a new
' record. Every query goes through Criar_Comando, which binds the text values as positional
' parameters.
Imports ADODB

Public Class frm_cad_tipo_despesa

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_cad_tipo_despesa_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then
            frm_pesq_tipo_despesa.ShowDialog()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub Rotina_Limpar()
        txt_id_interno.Text = ""
        txt_descricao.Text = ""
        txt_descricao.Focus()
    End Sub

    Private Sub frm_cad_tipo_despesa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and replaced by Tab, so pressing Enter moves focus to the next
        ' control instead of submitting.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_tipo_despesa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Rotina_Limpar()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        Rotina_Excluir()
    End Sub

    Private Function Criar_Comando(texto As String, ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            ' Each value becomes an adVarChar input parameter, matched to the "?" placeholders in
            ' order. The size is never below 1, so an empty string still gets a size of 1.
            cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        Return cmd
    End Function

    Private Sub Rotina_Excluir()
        If txt_id_interno.Text <> "" Then
            vPesquisa0 = MsgBox("Deseja realmente excluir?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Exclusão.")
            ' Answering No also clears the form, so the record is deselected as well as kept.
            If vPesquisa0 = vbNo Then
                Rotina_Limpar()
                Exit Sub
            End If

            Criar_Comando("delete from tipo_despesa where id_interno= ?", txt_id_interno.Text).Execute()
            Rotina_Limpar()
        End If
    End Sub

    Private Sub Rotina_Salvar()
        If txt_id_interno.Text = "" Then
            sql = "insert into tipo_despesa (tipo_despesa) values (?)"
            Criar_Comando(sql, txt_descricao.Text).Execute()
            ' Keeps the new row's id on the form so the next save updates it.
            TB = New ADODB.Recordset
            ' The new id is read back as the highest id whose description equals the text just
            ' inserted. If two rows share that description, the newest one is taken.
            TB.Open(Criar_Comando("select max(id_interno) as id_interno from tipo_despesa where tipo_despesa = ?", txt_descricao.Text))
            txt_id_interno.Text = TB.Fields("id_interno").Value
            TB.Close()
        Else
            ' CInt throws if the id box holds non-numeric text. Only the description is bound as a
            ' parameter.
            sql = "update tipo_despesa set tipo_despesa = ? where id_interno = '" & CInt(txt_id_interno.Text) & "'"
            Criar_Comando(sql, txt_descricao.Text).Execute()
        End If
    End Sub
    Public Sub Atualizar_Formulario()
        If txt_id_interno.Text <> "" Then
            TB = New ADODB.Recordset
            ' A client-side cursor lets RecordCount report the real row count. When nothing
            ' matches, the text boxes keep their current values.
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from tipo_despesa where id_interno = ?", txt_id_interno.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_id_interno.Text = TB.Fields("id_interno").Value
                txt_descricao.Text = TB.Fields("tipo_despesa").Value
            End If
            TB.Close()
        End If

    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        ' The button clears right after saving, which discards the id kept by an insert. F2 leaves
        ' that id on the form, so a second F2 becomes an update.
        Rotina_Salvar()
        Rotina_Limpar()
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        frm_pesq_tipo_despesa.ShowDialog()
    End Sub
End Class
