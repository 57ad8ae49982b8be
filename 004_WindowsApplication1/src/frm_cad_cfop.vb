''' <summary>
''' Maintains rows of the cfop table through a single entry form. Leaving the code box looks up that
''' code and fills the other boxes. Saving inserts or updates depending on whether the code already
''' exists, and deleting asks for confirmation first. Every statement goes through Comando_Sql with
''' positional parameters. The shared recordset TB is opened by the lookup and save routines, read
''' by Atualizar_Form, and closed before each routine ends.
''' </summary>
Public Class frm_cad_cfop

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar()
    End Sub

    Private Sub Rotina_Limpar()
        Call Limpar_form()
        txt_codigo.Focus()
    End Sub

    ''' <summary>
    ''' The function keys mirror the buttons: F2 saves, F3 deletes, F4 opens the search form, F5
    ''' clears, and Escape closes.
    ''' </summary>
    Private Sub frm_cad_cfop_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.F2) Then
            Call Rotina_Salvar()
        ElseIf (e.KeyCode = Keys.F3) Then
            Call Rotina_Excluir()
        ElseIf (e.KeyCode = Keys.F4) Then
            frm_pesq_cfop.MdiParent = frm_menu
            frm_pesq_cfop.Show()
        ElseIf (e.KeyCode = Keys.F5) Then
            Call Rotina_Limpar()
        ElseIf (e.KeyCode = Keys.Escape) Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_cfop_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is consumed and replaced by a Tab keystroke, so pressing Enter moves to the next
        ' control in tab order.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_cfop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Limpar_form()
    End Sub

    Private Sub Limpar_form()

        txt_codigo.Text = ""
        txt_descricao.Text = ""
        txt_financeiro.Text = ""

    End Sub

    ''' <summary>
    ''' Appends one varchar input parameter per value, in the order given, so the values must follow
    ''' the order of the ? placeholders. The size is the value's length but at least 1, so an empty
    ''' value still gets a valid size; "5102" gives size 4, and "" gives size 1.
    ''' </summary>
    Private Function Comando_Sql(ByVal sql As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter(, ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' A character for which SoNumeros returns 0 is discarded before it reaches the box.
    ''' </summary>
    Private Sub txt_codigo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_codigo.KeyPress
        Dim iKeyAscii As Short
        iKeyAscii = Asc(e.KeyChar)
        iKeyAscii = SoNumeros(iKeyAscii)
        If iKeyAscii = 0 Then e.Handled = True
    End Sub

    Private Sub txt_codigo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_codigo.LostFocus
        On Error GoTo trata_erro

        ' A found row fills all three boxes. A missing row blanks only the description and
        ' financeiro boxes and keeps the typed code, so a new record can be keyed in. Any error
        ' jumps to trata_erro, which reports it and returns focus to the code box.
        If txt_codigo.Text <> "" Then
            txt_codigo.Text = txt_codigo.Text
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando_Sql("Select * from cfop where id_cfop = ?", txt_codigo.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' RecordCount is meaningful here because the cursor is client-side, and an empty
            ' result gives 0.
            If TB.RecordCount > 0 Then
                Call Atualizar_Form()
            Else
                txt_descricao.Text = ""
                txt_financeiro.Text = ""
            End If
            TB.Close()
        End If
        On Error GoTo 0
        Exit Sub
trata_erro:
        MsgBox("Dado inválido.", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Erro.")
        txt_codigo.Focus()
    End Sub

    ''' <summary>
    ''' Reads the current row of TB, so TB must be open and positioned on a record when this is
    ''' called.
    ''' </summary>
    Private Sub Atualizar_Form()
        txt_codigo.Text = TB.Fields("id_cfop").Value
        txt_descricao.Text = TB.Fields("descricao_cfop").Value
        txt_financeiro.Text = TB.Fields("financeiro_cfop").Value
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Call Rotina_Salvar()
    End Sub

    Private Sub Rotina_Salvar()
        ' Fields are checked in order: code, then description, then financeiro. The first empty
        ' one gets the message and the focus.
        If txt_codigo.Text <> "" Then
            If txt_descricao.Text <> "" Then
                If txt_financeiro.Text <> "" Then
                    TB = New ADODB.Recordset
                    TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TB.Open(Comando_Sql("Select * from cfop where id_cfop = ?", txt_codigo.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    ' The preceding select decides between insert and update. In the update, the
                    ' code is passed last to match the placeholder in its where clause.
                    If TB.RecordCount = 0 Then
                        Comando_Sql("insert into cfop (id_cfop,descricao_cfop,financeiro_cfop) values (?,?,?)", txt_codigo.Text, txt_descricao.Text, txt_financeiro.Text).Execute()
                    Else
                        Comando_Sql("update cfop set descricao_cfop = ?,financeiro_cfop = ? where id_cfop = ?", txt_descricao.Text, txt_financeiro.Text, txt_codigo.Text).Execute()
                    End If
                    TB.Close()
                    Call Limpar_form()
                    txt_codigo.Focus()
                Else
                    MsgBox("Informe se a C.F.O.P. tem financeiro.", MsgBoxStyle.Critical, "Erro.")
                    txt_financeiro.Focus()
                End If
            Else
                MsgBox("Informe a descrição do C.F.O.P.", MsgBoxStyle.Critical, "Erro.")
                txt_descricao.Focus()
            End If
        Else
            MsgBox("Informe o código da C.F.O.P.", MsgBoxStyle.Critical, "Erro.")
            txt_codigo.Focus()
        End If
    End Sub

    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Call Rotina_Excluir()
    End Sub

    Private Sub Rotina_Excluir()
        If txt_codigo.Text <> "" Then
            ' Nothing happens if the code box is empty or the answer is not Yes. A code with no
            ' matching row deletes nothing, but the form is still cleared.
            vPergunta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exclusão.")
            If vPergunta = vbYes Then
                Comando_Sql("Delete from cfop where id_cfop = ?", txt_codigo.Text).Execute()
                Call Limpar_form()
                txt_codigo.Focus()
            End If
        End If
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        ' Opens the same search form as F4, as a child window of frm_menu.
        frm_pesq_cfop.MdiParent = frm_menu
        frm_pesq_cfop.Show()
    End Sub
End Class
