' Maintains rows of the financeira table (codigo, nome, taxa) through ADODB on the shared Conexao
' connection. Function keys, Esc and the buttons all route to the same save, delete,
' search-dialog, clear and close routines. Leaving the code box pads the code and loads any
' matching row into the form. Saving looks the code up again to choose between insert and update.
' Every SQL statement goes through Comando, and the recordset TB and the sql string live outside
' this class and are reused by these routines.
Imports ADODB
Public Class frm_cad_financeira
    Private Sub frm_cad_financeira_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then
            frm_pesq_financeira.ShowDialog()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub frm_cad_financeira_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is swallowed and turned into Tab, so pressing Enter moves to the next field
        ' instead of triggering a default action.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
    Private Sub txt_taxa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_taxa.LostFocus
        ' Normalises the rate to two decimals using the current culture, e.g. "2,5" becomes "2,50"
        ' where comma is the decimal separator; anything non-numeric resets to "0,00".
        If IsNumeric(txt_taxa.Text) Then
            Dim resp As Double
            resp = CDbl(txt_taxa.Text)
            txt_taxa.Text = resp.ToString("#0.00")
        Else
            txt_taxa.Text = "0,00"
        End If
    End Sub
    ''' <summary>
    ''' Binds each value, in order, to the next "?" placeholder, so callers must pass values in the
    ''' same order the placeholders appear.
    ''' </summary>
    Private Function Comando(ByVal texto As String, ByVal ParamArray valores() As String) As Command
        Dim cmd As New Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            ' Every value is sent as varchar with its own length as size; an empty string still
            ' gets size 1, because ADO rejects a zero size on variable-length parameters.
            cmd.Parameters.Append(cmd.CreateParameter(, DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        Return cmd
    End Function
    Private Sub txt_codigo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_codigo.LostFocus
        On Error GoTo L0
        If txt_codigo.Text <> "" Then
            ' Codes are left-padded to five digits, e.g. "12" becomes "00012"; longer codes stay
            ' as typed.
            txt_codigo.Text = txt_codigo.Text.PadLeft(5, "0")
            vPesquisa0 = txt_codigo.Text
            TB = New Recordset
            ' A client-side cursor makes RecordCount return the real row count rather than -1,
            ' which the test below depends on.
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open(Comando("Select * from financeira where codigo = ?", vPesquisa0), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                If TB.Fields("codigo").Value <> "" Then
                    txt_codigo.Text = TB.Fields("codigo").Value
                End If
                txt_nome.Text = ""
                If TB.Fields("nome").Value <> "" Then
                    txt_nome.Text = TB.Fields("nome").Value
                End If
                ' A rate of zero or less shows as zero.
                If TB.Fields("taxa").Value > 0 Then
                    txt_taxa.Text = Format(TB.Fields("taxa").Value, "#0.00")
                Else
                    txt_taxa.Text = "0,00"
                End If
            Else
                txt_nome.Text = ""
                txt_taxa.Text = "0,00"
            End If
            TB.Close()
        End If
        ' The handler is turned off before the normal exit so only errors inside the lookup reach
        ' L0.
        On Error GoTo 0
        Exit Sub
L0:
        ' Any failure closes the recordset if it is still open, warns the user and returns focus
        ' to the code box.
        If TB IsNot Nothing AndAlso TB.State = ObjectStateEnum.adStateOpen Then TB.Close()
        MsgBox("Dado inválido.", MsgBoxStyle.Critical, "Erro.")
        txt_codigo.Focus()
    End Sub
    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub
    Private Sub Rotina_Salvar()
        If txt_codigo.Text <> "" And txt_nome.Text <> "" Then
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open(Comando("Select * from financeira where codigo = ?", txt_codigo.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' No row with this code means a new record; otherwise the existing row is overwritten.
            If TB.RecordCount = 0 Then
                Gravar_BD()
            Else
                sql = "update financeira set nome = ?, taxa = ? where codigo = ?"
                Debug.Print(sql)
                ' The comma decimal is converted to a dot for the database, e.g. "2,50" is sent as
                ' "2.50"; values follow the placeholder order nome, taxa, codigo.
                Comando(sql, txt_nome.Text, Replace(txt_taxa.Text, ",", "."), txt_codigo.Text).Execute()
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
        ' Values follow the column order codigo, nome, taxa; the rate gets the same comma-to-dot
        ' conversion as the update.
        Comando(sql, txt_codigo.Text, txt_nome.Text, Replace(txt_taxa.Text, ",", ".")).Execute()
        Rotina_Limpar()
        txt_codigo.Focus()
    End Sub
    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Rotina_Excluir()
    End Sub
    Private Sub Rotina_Excluir()
        If txt_codigo.Text <> "" Then
            ' The delete runs only after the user confirms with Yes.
            vPergunta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exclusão.")
            If vPergunta = vbYes Then
                Comando("delete from financeira where codigo = ?", txt_codigo.Text).Execute()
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
        ' The rate resets to the same "0,00" default the rate formatter uses.
        txt_taxa.Text = "0,00"
        txt_codigo.Focus()
    End Sub
    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        frm_pesq_financeira.ShowDialog()
    End Sub
End Class
