''' <summary>
''' Maintains cost-center rows in the centro_custo table through a data-entry form, using the shared
''' Conexao connection and TB recordset. Leaving the code field pads the code and looks it up,
''' filling description and commission when a row exists. Saving repeats that lookup to choose
''' between INSERT and UPDATE, and deleting asks for confirmation first. Every SQL statement goes
''' through Criar_Comando, which binds the values positionally to the ? placeholders. The function
''' keys F2 to F5 and Esc map to the same routines as the buttons.
''' </summary>
Public Class frm_cad_ccusto

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub

    ''' <summary>
    ''' Clears the fields and returns focus to the code box, so the next entry starts from the
    ''' lookup key.
    ''' </summary>
    Private Sub Rotina_Limpar()
        Limpar_Formulario_CC()
        txt_codigo.Focus()
    End Sub
    Private Sub Limpar_Formulario_CC()
        txt_codigo.Text = ""
        txt_descricao.Text = ""
        txt_perc_comissao.Text = ""
    End Sub
    ''' <summary>
    ''' Each value becomes an adVarChar input parameter, appended in the order given, so callers
    ''' must pass values in the same order as the ? marks. The size is Math.Max(1, Len(valor)), so
    ''' an empty string still gets size 1 and "000042" gets size 6.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter(, ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        Return cmd
    End Function
    Private Sub txt_codigo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_codigo.LostFocus
        On Error GoTo Erro
        If txt_codigo.Text <> "" Then
            ' Left-pads the code with zeros to six characters, so "42" becomes "000042". A code
            ' already six or more characters long is left as typed.
            txt_codigo.Text = Format(txt_codigo.Text.PadLeft(6, "0"c), "")
            TB = New ADODB.Recordset
            ' A client-side cursor makes RecordCount report the real row count, which the
            ' existence test below relies on.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from centro_custo where id_ccusto = ?", txt_codigo.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                If TB.Fields("id_ccusto").Value <> "" Then
                    txt_codigo.Text = TB.Fields("id_ccusto").Value
                End If
                If TB.Fields("descricao_ccusto").Value <> "" Then
                    txt_descricao.Text = TB.Fields("descricao_ccusto").Value
                End If
                ' Only a positive commission is shown, formatted with two decimals, so 5 displays
                ' as 5.00 in the current culture's notation, and zero leaves the box blank.
                If TB.Fields("comissao_ccusto").Value > 0 Then
                    txt_perc_comissao.Text = Format(TB.Fields("comissao_ccusto").Value, "#0.00")
                Else
                    txt_perc_comissao.Text = ""
                End If
            Else
                ' No matching row clears the other fields but keeps the padded code, so a new
                ' record can be typed for it.
                txt_descricao.Text = ""
                txt_perc_comissao.Text = ""
            End If
            TB.Close()
        End If
        On Error GoTo 0
        Exit Sub
' Any runtime error during the lookup lands here, shows a generic message and sends focus back to
' the code box.
Erro:
        MsgBox("Dado inválido.", MsgBoxStyle.Critical, "Erro.")
        txt_codigo.Focus()
    End Sub
    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub
    Private Sub Rotina_Salvar()
        ' Validation runs in order: code first, then description. Each failure reports the problem
        ' and focuses the offending box.
        If txt_codigo.Text <> "" Then
            txt_codigo.Text = Format(txt_codigo.Text.PadLeft(6, "0"c), "")
            If txt_descricao.Text <> "" Then
                If txt_perc_comissao.Text = "" Then
                    ' An empty commission defaults to "0,00". The comma is turned into a dot
                    ' before binding, so the database receives "0.00".
                    txt_perc_comissao.Text = "0,00"
                End If

                Dim cmd As ADODB.Command
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open(Criar_Comando("Select * from centro_custo where id_ccusto = ?", txt_codigo.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' The same lookup as on leaving the code decides the action: no row means INSERT,
                ' an existing row means UPDATE.
                If TB.RecordCount = 0 Then
                    sql = "insert into centro_custo(id_ccusto,descricao_ccusto,comissao_ccusto) values (?,?,?)"
                    Debug.Print(sql)
                    cmd = Criar_Comando(sql, txt_codigo.Text, txt_descricao.Text, Replace(txt_perc_comissao.Text, ",", "."))
                    cmd.Execute()
                Else
                    sql = "update centro_custo set descricao_ccusto = ?, comissao_ccusto = ? where id_ccusto = ?"
                    Debug.Print(sql)
                    ' Parameter order follows the placeholders: description, commission, then the
                    ' code last for the WHERE clause.
                    cmd = Criar_Comando(sql, txt_descricao.Text, Replace(txt_perc_comissao.Text, ",", "."), txt_codigo.Text)
                    cmd.Execute()
                End If
                TB.Close()
                Limpar_Formulario_CC()
                txt_codigo.Focus()
            Else
                MsgBox("Informe a descrição do centro de custo.", MsgBoxStyle.Critical, "Erro.")
                txt_descricao.Focus()
            End If
        Else
            MsgBox("Informe o código do centro de custo.", MsgBoxStyle.Critical, "Erro.")
            txt_codigo.Focus()
        End If
    End Sub
    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Rotina_Excluir()
    End Sub
    Private Sub Rotina_Excluir()
        If txt_codigo.Text <> "" Then
            vPergunta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Exclusão.")
            If vPergunta = vbYes Then
                ' Deletes by the code exactly as it stands in the box. Padding happens only when
                ' the code box loses focus.
                Dim cmd As ADODB.Command = Criar_Comando("delete from centro_custo where id_ccusto = ?", txt_codigo.Text)
                cmd.Execute()
                Limpar_Formulario_CC()
                txt_codigo.Focus()
            End If
        Else
            MsgBox("Selecione um registro para exclusão.", MsgBoxStyle.Information, "Informação.")
            txt_codigo.Focus()
        End If
    End Sub
    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        ' Shows the search form as a child window of frm_menu.
        frm_pesq_ccusto.MdiParent = frm_menu
        frm_pesq_ccusto.Show()
    End Sub

    Private Sub frm_cad_ccusto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' The function keys mirror the buttons: F2 saves, F3 deletes, F4 searches, F5 clears, and
        ' Esc closes the form.
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then
            frm_pesq_ccusto.MdiParent = frm_menu
            frm_pesq_ccusto.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_ccusto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            ' Enter is swallowed and replaced by a Tab, so it moves focus to the next field
            ' instead of being typed.
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub frm_cad_ccusto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Limpar_Formulario_CC()
    End Sub

    Private Sub txt_perc_comissao_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_perc_comissao.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = CShort(SoNumeros(KeyAscii))
        ' A key is rejected whenever SoNumeros returns 0 for its character code.
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txt_perc_comissao_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_perc_comissao.LostFocus
        If txt_perc_comissao.Text <> "" Then
            ' CDbl and ToString both use the current culture. Under a comma-decimal culture,
            ' "12,5" becomes "12,50".
            Dim calculo As Double = CDbl(txt_perc_comissao.Text)
            txt_perc_comissao.Text = calculo.ToString("#0.00") 'Formata o numero com duas casas decimais.
        Else
            ' An empty box is filled with "0,00", the same default that Rotina_Salvar applies.
            txt_perc_comissao.Text = "0,00"
        End If
    End Sub

    Private Sub txt_codigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_codigo.TextChanged

    End Sub
End Class
