''' <summary>
''' Edits rows of the banco table through four text boxes keyed by the id in txt_id_banco. Leaving
''' the id box looks that id up and fills the form when a row exists. Saving then updates that row
''' or inserts a new one, and deleting removes it after the user confirms. Every SQL statement goes
''' through Comando, which binds the text box values in order to the ? placeholders on Conexao. The
''' function keys F2 to F5 and Escape mirror the save, delete, search, clear and exit buttons, and
''' each lookup opens the recordset in TB and closes it again.
''' </summary>
Public Class frm_cad_banco
    Private Sub frm_cad_banco_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Turns Enter into Tab so the user can move from field to field with Enter; setting
        ' Handled stops the Enter from also reaching the control.
        If (e.KeyChar = Convert.ToChar(Keys.Enter)) Then
            e.Handled = True : SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_banco_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Clears the text boxes before the user starts, then puts the cursor on the id, which
        ' drives the lookup.
        limpar_form()
        txt_id_banco.Focus()
    End Sub

    Private Sub limpar_form()
        txt_id_banco.Text = ""
        txt_descricao_banco.Text = ""
        txt_carencia.Text = ""
        txt_dias_cartorio.Text = ""
    End Sub

    Private Sub frm_cad_banco_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F4 opens the search form as a non-modal MDI child of frm_menu, while the search button
        ' shows it modally when it is hidden.
        If (e.KeyCode = Keys.F2) Then
            Call Rotina_Salvar()
        ElseIf (e.KeyCode = Keys.F3) Then
            Call Rotina_Excluir()
        ElseIf (e.KeyCode = Keys.F4) Then
            frm_pesq_banco.MdiParent = frm_menu
            frm_pesq_banco.Show()
        ElseIf (e.KeyCode = Keys.F5) Then
            Call Rotina_Limpar()
        ElseIf (e.KeyCode = Keys.Escape) Then
            Me.Close()
        End If
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds a parameterized command on Conexao. Each value becomes one adVarChar input parameter
    ''' in the order given, so callers must pass values in the same order as the ? marks in texto.
    ''' The parameter size is the text length but at least 1, so an empty box gets size 1 rather
    ''' than 0, and "ABC" gets size 3.
    ''' </summary>
    Private Function Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(valor.Length, 1), valor))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Copies the current row of TB into the text boxes; it is only called after RecordCount &gt; 0
    ''' confirms that a row is there to read.
    ''' </summary>
    Private Sub Atualizar_Form()
        txt_id_banco.Text = TB.Fields("id_banco").Value
        txt_descricao_banco.Text = TB.Fields("descricao_banco").Value
        txt_carencia.Text = TB.Fields("carencia").Value
        txt_dias_cartorio.Text = TB.Fields("dias_cartorio").Value
    End Sub

    Private Sub Rotina_Salvar()
        ' The id and the description are required; the other two boxes may be empty and are then
        ' saved as empty strings.
        If (txt_id_banco.Text <> "") Then
            If (txt_descricao_banco.Text <> "") Then
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open(Comando("Select * from banco where id_banco = ?", txt_id_banco.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' No row with this id means a new bank, so insert; otherwise update. For example,
                ' if id 10 is already stored, its three other columns are updated, while an id 11
                ' that is not found inserts a new row.
                If (TB.RecordCount = 0) Then
                    sql = "insert into banco(id_banco,descricao_banco,carencia,dias_cartorio) values (?, ?, ?, ?)"
                    Comando(sql, txt_id_banco.Text, txt_descricao_banco.Text, txt_carencia.Text, txt_dias_cartorio.Text).Execute()
                    Call limpar_form()
                Else
                    sql = "update banco set descricao_banco = ?, carencia = ?, dias_cartorio = ? where id_banco = ?"
                    ' The id comes last here so that it matches the placeholder in the where
                    ' clause.
                    Comando(sql, txt_descricao_banco.Text, txt_carencia.Text, txt_dias_cartorio.Text, txt_id_banco.Text).Execute()
                    Call limpar_form()
                End If
                TB.Close()
                txt_id_banco.Focus()
            Else
                MsgBox("Informe a descrição do banco.", vbCritical + vbOKOnly, "Erro.")
                txt_descricao_banco.Focus()
            End If
        Else
            MsgBox("Informe o código do banco.", vbCritical + vbOKOnly, "Erro.")
            txt_id_banco.Focus()
        End If
    End Sub

    Private Sub Rotina_Excluir()
        If (txt_id_banco.Text <> "") Then
            ' Deletion needs an explicit Yes, and it uses the id exactly as typed in the text box.
            vPergunta = MsgBox("Deseja realmente excluir?", vbYesNo + vbQuestion, "Exclusão")
            If (vPergunta = vbYes) Then
                Comando("delete from banco where id_banco = ?", txt_id_banco.Text).Execute()
                Call limpar_form()
                txt_id_banco.Focus()
            End If
        Else
            MsgBox("Selecione um registro para exclusão.", vbCritical + vbOKOnly, "Erro.")
        End If
    End Sub

    Private Sub Rotina_Limpar()
        Call limpar_form()
        txt_id_banco.Focus()
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        ' Brings an already open search form to the front instead of opening a second, modal one.
        If frm_pesq_banco.Visible Then frm_pesq_banco.Activate() Else frm_pesq_banco.ShowDialog()
    End Sub

    Private Sub bt_salvar_Click_1(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub

    Private Sub bt_excluir_Click_1(sender As Object, e As EventArgs) Handles bt_excluir.Click
        Rotina_Excluir()
    End Sub

    Private Sub bt_limpar_Click_1(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub

    Private Sub bt_sair_Click_1(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub txt_id_banco_LostFocus(sender As Object, e As EventArgs) Handles txt_id_banco.LostFocus
        ' Looks up the typed id when focus leaves the box. A found row overwrites the other boxes,
        ' while an unknown id leaves what was typed, ready to be inserted on save.
        If (txt_id_banco.Text <> "") Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando("Select * from banco where id_banco = ?", txt_id_banco.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If (TB.RecordCount > 0) Then
                Call Atualizar_Form()
            End If
            TB.Close()
        End If
    End Sub

    Private Sub txt_id_banco_TextChanged(sender As Object, e As EventArgs) Handles txt_id_banco.TextChanged

    End Sub

    Private Sub txt_descricao_banco_LostFocus(sender As Object, e As EventArgs) Handles txt_descricao_banco.LostFocus
        ' Converts the description to upper case each time the box loses focus.
        txt_descricao_banco.Text = txt_descricao_banco.Text.ToUpper
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click

    End Sub

    Private Sub txt_dias_cartorio_TextChanged(sender As Object, e As EventArgs) Handles txt_dias_cartorio.TextChanged

    End Sub

    Private Sub txt_carencia_TextChanged(sender As Object, e As EventArgs) Handles txt_carencia.TextChanged

    End Sub

    Private Sub txt_descricao_banco_TextChanged(sender As Object, e As EventArgs) Handles txt_descricao_banco.TextChanged

    End Sub

    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs)

    End Sub
End Class
