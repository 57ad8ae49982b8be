''' <summary>
''' Maintains rows of the financeira table (codigo, nome, taxa) through a data-entry form. Leaving
''' the code box loads the matching row into the form. Saving inserts or updates depending on
''' whether that code already exists, and deleting removes a row by code after the user confirms.
''' Buttons and function keys call the same Rotina_ routines, and every SQL statement goes through
''' Criar_Comando, which binds values as parameters on Conexao. The rate is shown with a comma
''' decimal separator and sent to the database with a dot.
''' </summary>
Public Class frm_cad_financeira

    ''' <summary>
    ''' KeyPreview is set on the form, so these shortcuts fire even while a text box has focus. F4
    ''' opens the search form.
    ''' </summary>
    Private Sub frm_cad_financeira_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F2 saves, F3 deletes, F5 clears and Escape closes, each calling the same routine as the
        ' matching button.
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then
            frm_pesq_financeira.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_financeira_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and replaced by a Tab keystroke, so pressing Enter moves to the next
        ' field in tab order.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub txt_taxa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_taxa.LostFocus
        ' Normalises the rate to two decimals in the current culture's format, so "3,5" becomes
        ' "3,50" where comma is the decimal separator. Non-numeric or empty text falls back to
        ' "0,00".
        If IsNumeric(txt_taxa.Text) Then
            Dim precovenda As Double = txt_taxa.Text
            txt_taxa.Text = precovenda.ToString("#0.00")
        Else
            txt_taxa.Text = "0,00"
        End If
    End Sub

    Private Sub txt_codigo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_codigo.LostFocus
        On Error GoTo Erro
        If txt_codigo.Text <> "" Then
            ' Codes are zero-padded to five characters, so "42" becomes "00042". Save and delete
            ' then use this padded text.
            txt_codigo.Text = txt_codigo.Text.PadLeft(5, "0")
            vPesquisa0 = txt_codigo.Text
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from financeira where codigo = ?", vPesquisa0), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' A code with no row clears the name and rate, leaving the form ready for a new record
            ' under that code.
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                If TB.Fields("codigo").Value <> "" Then txt_codigo.Text = TB.Fields("codigo").Value
                txt_nome.Text = ""
                If TB.Fields("nome").Value <> "" Then txt_nome.Text = TB.Fields("nome").Value
                ' A rate of zero or less shows as zero.
                If TB.Fields("taxa").Value > 0 Then txt_taxa.Text = Format(TB.Fields("taxa").Value, "#0.00") Else txt_taxa.Text = "0,00"
            Else
                txt_nome.Text = ""
                txt_taxa.Text = "0,00"
            End If
            TB.Close()
        End If
        On Error GoTo 0
        Exit Sub
' On any error during the lookup, the shared recordset is closed if it is still open, the user is
' warned, and focus returns to the code box.
Erro:
        If TB IsNot Nothing AndAlso TB.State = ADODB.ObjectStateEnum.adStateOpen Then TB.Close()
        MsgBox("Dado inválido.", MsgBoxStyle.Critical, "Erro.")
        txt_codigo.Focus()
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub
    Private Sub Rotina_Salvar()
        ' Both code and name are required. The rate box is reset to "0,00" when it loses focus
        ' with bad text or when the form is cleared.
        If txt_codigo.Text <> "" And txt_nome.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from financeira where codigo = ?", txt_codigo.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' The recordset only tests whether the code exists: a match selects an update, and no
            ' match lets Gravar_BD insert.
            If TB.RecordCount = 0 Then
                Gravar_BD()
            Else
                sql = "update financeira set nome = ?, taxa = ? where codigo = ?"
                Debug.Print(sql)
                ' The decimal comma is swapped for a dot before binding, so "2,50" is sent as
                ' "2.50".
                Criar_Comando(sql, txt_nome.Text, Replace(txt_taxa.Text, ",", "."), txt_codigo.Text).Execute()
            End If
            TB.Close()
            Rotina_Limpar()
            txt_codigo.Focus()
        Else
            MsgBox("Preencha todos os campos.", MsgBoxStyle.Information, "Informação.")
            txt_codigo.Focus()
        End If
    End Sub
    Private Sub Gravar_BD()
        sql = "insert into financeira(codigo,nome,taxa) values (?,?,?)"
        Debug.Print(sql)
        Criar_Comando(sql, txt_codigo.Text, txt_nome.Text, Replace(txt_taxa.Text, ",", ".")).Execute()
        Rotina_Limpar()
        txt_codigo.Focus()
    End Sub

    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Rotina_Excluir()
    End Sub
    Private Sub Rotina_Excluir()
        If txt_codigo.Text <> "" Then
            ' The delete runs only when the user answers Yes.
            vPergunta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exclusão.")
            If vPergunta = vbYes Then
                Criar_Comando("delete from financeira where codigo = ?", txt_codigo.Text).Execute()
                Rotina_Limpar()
                txt_codigo.Text = ""
                txt_codigo.Focus()
            End If
        Else
            MsgBox("Selecione um registro para exclusão.", MsgBoxStyle.Critical, "Erro.")
            txt_codigo.Focus()
        End If
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub
    Private Sub Rotina_Limpar()
        txt_codigo.Text = ""
        txt_nome.Text = ""
        ' The rate resets to "0,00" rather than empty, keeping a numeric value ready for the next
        ' save.
        txt_taxa.Text = "0,00"
        txt_codigo.Focus()
    End Sub
    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        frm_pesq_financeira.Show()
    End Sub

    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            ' Each value becomes a varchar input parameter, matched by position to the ?
            ' placeholders. Its size is the text length, with a minimum of 1 so an empty string
            ' still gets a non-zero size.
            cmd.Parameters.Append(cmd.CreateParameter(, ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(valor), 1), valor))
        Next
        Return cmd
    End Function
End Class
