' Maintains records of the table um (id_um, descricao_um) over ADO, using the shared recordset TB
' and connection Conexao. Leaving the code box loads the matching row, and saving looks that code
' up to choose between insert and update. Deleting asks for confirmation first. Every statement is
' built by Criar_Comando with positional parameters. Function keys and Escape run the same
' routines as the buttons.
Option Strict Off
Option Explicit On

Imports ADODB

Public Class frm_cad_um
    Private Sub frm_cad_um_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Call Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then
            frm_pesq_um.MdiParent = frm_menu
            frm_pesq_um.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub frm_cad_um_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is turned into a Tab keystroke so it moves to the next control, and marking it
        ' handled stops the Enter from reaching the focused box.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub frm_cad_um_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Normal
        Call limpar_form()
        txt_codigo.Focus()
    End Sub
    Private Sub limpar_form()
        txt_codigo.Text = ""
        txt_descricao.Text = ""
    End Sub

    Private Sub bt_sair_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
    Private Sub Atualizar_Form()
        ' Only non-empty stored values overwrite the boxes, so a row with an empty description
        ' keeps whatever text the box already had.
        If TB.Fields("id_um").Value <> "" Then txt_codigo.Text = TB.Fields("id_um").Value
        If TB.Fields("descricao_um").Value <> "" Then txt_descricao.Text = TB.Fields("descricao_um").Value
    End Sub
    ''' <summary>
    ''' Each value becomes an unnamed input varchar parameter bound to the next "?" in order. The
    ''' size is the text length with a floor of 1, so "KG" gets size 2 and "" gets size 1, because
    ''' ADO rejects variable-length parameters of size zero.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(valor), 1), valor))
        Next
        Return cmd
    End Function
    Private Sub txt_codigo_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt_codigo.LostFocus
        ' Any failure while opening or reading the lookup jumps to L0, which reports invalid data
        ' and returns focus to the code box.
        On Error GoTo L0
        If txt_codigo.Text <> "" Then
            TB = New ADODB.Recordset
            ' A client-side cursor is needed for RecordCount to hold the real row count, which the
            ' branch below relies on.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from um where id_um = ?", txt_codigo.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                Call Atualizar_Form()
            Else
                ' An unknown code clears a description left over from an earlier lookup, so the
                ' user starts a new record.
                txt_descricao.Text = ""
            End If
            TB.Close()
        End If
        On Error GoTo 0
        Exit Sub
L0:
        MsgBox("Dado inválido.", MsgBoxStyle.Critical, "Erro.")
        txt_codigo.Focus()
    End Sub
    Private Sub Rotina_Salvar()
        If txt_codigo.Text <> "" Then
            If txt_descricao.Text <> "" Then
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open(Criar_Comando("Select * from um where id_um = ?", txt_codigo.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' No row with this code means a new record. Otherwise the existing description is
                ' replaced. Both paths clear the form afterward.
                If TB.RecordCount = 0 Then
                    sql = "insert into um(id_um,descricao_um) values (?, ?)"
                    Criar_Comando(sql, txt_codigo.Text, txt_descricao.Text).Execute()
                    Call limpar_form()
                Else
                    sql = "update um set descricao_um = ? where id_um = ?"
                    ' The values are passed description first and code second to match the
                    ' placeholder order in the update text.
                    Criar_Comando(sql, txt_descricao.Text, txt_codigo.Text).Execute()
                    Call limpar_form()
                End If
                TB.Close()
                txt_codigo.Focus()
            Else
                MsgBox("Informe a descrição da unidade de medida.", MsgBoxStyle.Critical, "Erro.")
                txt_descricao.Focus()
            End If
        Else
            MsgBox("Informe o ID da unidade de medida.", MsgBoxStyle.Critical, "Erro.")
        End If
    End Sub
    Private Sub bt_salvar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_salvar.Click
        Call Rotina_Salvar()
    End Sub
    Private Sub Rotina_Excluir()
        If txt_codigo.Text <> "" Then
            ' Nothing is deleted unless the answer is Yes.
            vPergunta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exclusão")
            If vPergunta = vbYes Then
                ' The delete runs even if the code was never looked up, and a code with no row
                ' affects nothing.
                Criar_Comando("delete from um where id_um = ?", txt_codigo.Text).Execute()
                Call limpar_form()
                txt_codigo.Focus()
            End If
        Else
            MsgBox("Selecione um registro para exclusão.", MsgBoxStyle.Critical, "Erro.")
        End If
    End Sub
    Private Sub bt_excluir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_excluir.Click
        Call Rotina_Excluir()
    End Sub
    Private Sub Rotina_Limpar()
        Call limpar_form()
        txt_codigo.Focus()
    End Sub
    Private Sub bt_limpar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar()
    End Sub
    Private Sub bt_pesquisar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_pesquisar.Click
        frm_pesq_um.MdiParent = frm_menu
        frm_pesq_um.Show()
    End Sub
    Private Sub txt_descricao_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt_descricao.LostFocus
        ' Descriptions are stored in upper case once the box loses focus before saving.
        txt_descricao.Text = txt_descricao.Text.ToUpper
    End Sub
End Class
