''' <summary>
''' Maintains the "um" table, where each row is an id_um code with a descricao_um description.
''' Leaving the code field looks the code up and fills in the form. Saving inserts the row when the
''' code is new and updates it otherwise. Deleting removes the row by code after the user confirms.
''' All SQL goes through Criar_Comando on the shared Conexao connection, and lookups reuse the
''' shared TB recordset, closing it afterwards. F2 to F5 and Escape do the same as the buttons, and
''' Enter moves to the next field like Tab.
''' </summary>
Public Class frm_cad_um

    Private Sub frm_cad_um_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Call Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then
            ' F4 does the same as bt_pesquisar and opens the search form inside frm_menu.
            frm_pesq_um.MdiParent = frm_menu
            frm_pesq_um.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_um_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' Marking the key handled and sending a Tab moves focus to the next control instead of
            ' letting Enter reach the focused control.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_um_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call limpar_form()
        txt_codigo.Focus()
    End Sub

    Private Sub limpar_form()
        txt_codigo.Text = ""
        txt_descricao.Text = ""
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub Atualizar_Form()

        ' Reads the current row of TB, so it must be called while TB is open and positioned on a
        ' record. An empty field value leaves the text box as it was.
        If TB.Fields("id_um").Value <> "" Then txt_codigo.Text = TB.Fields("id_um").Value
        If TB.Fields("descricao_um").Value <> "" Then txt_descricao.Text = TB.Fields("descricao_um").Value

    End Sub

    ''' <summary>
    ''' Each value becomes a positional input parameter, in the order given, bound to the ?
    ''' placeholders from left to right. The size is the string length but never below 1, so "KG"
    ''' gets 2 and an empty string still gets 1.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter(, ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        Return cmd
    End Function

    Private Sub txt_codigo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_codigo.LostFocus
        ' Any failure in the lookup jumps to erro, which reports invalid data and puts focus back
        ' on the code.
        On Error GoTo erro
        If txt_codigo.Text <> "" Then

            TB = New ADODB.Recordset
            ' A client-side cursor gives an accurate RecordCount, which the check below relies on.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from um where id_um = ?", txt_codigo.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                Call Atualizar_Form()
            Else
                ' When the code is not found, the description is cleared so text from a previously
                ' loaded code is not kept.
                txt_descricao.Text = ""
            End If
            TB.Close()

        End If

        ' Exits before the erro label, so a successful lookup never shows the error message.
        On Error GoTo 0
        Exit Sub
erro:
        MsgBox("Dado inválido.", vbCritical, "Erro.")
        txt_codigo.Focus()

    End Sub

    Private Sub Rotina_Salvar()

        If txt_codigo.Text <> "" Then

            If txt_descricao.Text <> "" Then

                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open(Criar_Comando("Select * from um where id_um = ?", txt_codigo.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                ' No existing row means insert, and one or more means update. For example, a new
                ' code "CX" is inserted, and saving "CX" again updates it.
                If TB.RecordCount = 0 Then
                    sql = "insert into um(id_um,descricao_um) values (?, ?)"
                    Criar_Comando(sql, txt_codigo.Text, txt_descricao.Text).Execute()
                    Call limpar_form()
                Else
                    sql = "update um set descricao_um = ? where id_um = ?"
                    ' The parameters go description first, then code, to match the placeholder
                    ' order in the update.
                    Criar_Comando(sql, txt_descricao.Text, txt_codigo.Text).Execute()
                    Call limpar_form()
                End If
                TB.Close()
                txt_codigo.Focus()
            Else

                MsgBox("Informe a descrição da unidade de medida.", vbCritical, "Erro.")
                txt_descricao.Focus()

            End If

        Else

            MsgBox("Informe o ID da unidade de medida.", vbCritical, "Erro.")

        End If

    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Call Rotina_Salvar()
    End Sub

    Private Sub Rotina_Excluir()

        If txt_codigo.Text <> "" Then

            ' Adding 32 to vbYesNo shows the question icon on the confirmation box.
            vPergunta = MsgBox("Deseja realmente excluir?", vbYesNo + 32, "Exclusão")

            If vPergunta = vbYes Then
                Criar_Comando("delete from um where id_um = ?", txt_codigo.Text).Execute()
                Call limpar_form()
                txt_codigo.Focus()
            End If

        Else

            MsgBox("Selecione um registro para exclusão.", vbCritical, "Erro.")

        End If

    End Sub

    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Call Rotina_Excluir()
    End Sub

    Private Sub Rotina_Limpar()
        Call limpar_form()
        txt_codigo.Focus()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar()
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        frm_pesq_um.MdiParent = frm_menu
        frm_pesq_um.Show()
    End Sub

    Private Sub txt_descricao_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_descricao.LostFocus
        ' The description is uppercased when the field loses focus, so a value typed here is
        ' normally saved in upper case.
        txt_descricao.Text = txt_descricao.Text.ToUpper
    End Sub

End Class
