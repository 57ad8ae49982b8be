''' <summary>
''' Maintains rows of the banco table through a form whose four boxes hold id_banco,
''' descricao_banco, carencia and dias_cartorio. Leaving the id box looks the id up and fills the
''' form when a row exists. Saving inserts or updates depending on whether that id is already
''' stored, and deleting asks for confirmation first. Function keys F2 to F5 and Esc mirror the
''' save, delete, search, clear and exit actions. All queries go through Criar_Comando on the shared
''' Conexao connection, and the lookup and save paths share the TB recordset, each opening and
''' closing it within one call.
''' </summary>
Public Class frm_cad_banco


    ''' <summary>
    ''' Marking Enter as handled keeps its character out of the box; the sent TAB then moves focus
    ''' to the next control, which also fires the id box's LostFocus lookup.
    ''' </summary>
    Private Sub frm_cad_banco_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then  'Se a tecla pressonada for Enter
            e.Handled = True  'Pular
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' The form opens blank, with the cursor on the id box.
    ''' </summary>
    Private Sub frm_cad_banco_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        limpar_form()
        txt_id_banco.Focus()
    End Sub

    Private Sub limpar_form()

        txt_id_banco.Text = ""
        txt_descricao_banco.Text = ""
        txt_carencia.Text = ""
        txt_dias_cartorio.Text = ""

    End Sub

    Private Sub frm_cad_banco_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Referente a salvar
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()

            'Referente a excluir
        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Excluir()

            'Referente a pesquisar
        ElseIf e.KeyCode = Keys.F4 Then
            ' MdiParent is set before Show so the search form opens inside frm_menu.
            frm_pesq_banco.MdiParent = frm_menu
            frm_pesq_banco.Show()
            'Referente a limpar
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()

            'Referente ao comando sair
        ElseIf e.KeyCode = Keys.Escape Then

            Me.Close()


        End If

    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Close()


    End Sub

    ''' <summary>
    ''' Copies the current row of TB into the boxes. TB must be open and on a row, which callers
    ''' ensure by checking RecordCount &gt; 0 first.
    ''' </summary>
    Private Sub Atualizar_Form()
        txt_id_banco.Text = TB.Fields("id_banco").Value
        txt_descricao_banco.Text = TB.Fields("descricao_banco").Value
        txt_carencia.Text = TB.Fields("carencia").Value
        txt_dias_cartorio.Text = TB.Fields("dias_cartorio").Value

    End Sub

    'Monta um comando com parametros para a conexao
    Private Function Criar_Comando(ByVal texto_sql As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto_sql
        For Each valor As String In valores
            ' Each value becomes an adVarChar input parameter, in the order given, filling the ?
            ' marks from left to right. The size is the text length but at least 1, so "BANCO X"
            ' gets size 7 and an empty box gets size 1.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        Return cmd
    End Function

    Private Sub Rotina_Salvar()
        'Valida
        If txt_id_banco.Text <> "" Then
            If txt_descricao_banco.Text <> "" Then
                TB = New ADODB.Recordset
                ' A client-side cursor gives a real RecordCount, which the insert-or-update choice
                ' below depends on.
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open(Criar_Comando("Select * from banco where id_banco = ?", txt_id_banco.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' If no row has this id, a new one is inserted. Otherwise the existing row is
                ' updated.
                If TB.RecordCount = 0 Then

                    'Executa o insert
                    sql = "insert into banco(id_banco,descricao_banco,carencia,dias_cartorio) values (?, ?, ?, ?)"
                    Criar_Comando(sql, txt_id_banco.Text, txt_descricao_banco.Text,
                         txt_carencia.Text, txt_dias_cartorio.Text).Execute()
                    limpar_form()


                Else

                    'Executa o update
                    sql = "update banco set descricao_banco = ?, carencia = ?, dias_cartorio = ? where id_banco = ?"
                    ' The id goes last here because its ? is in the where clause, after the three
                    ' set values.
                    Criar_Comando(sql, txt_descricao_banco.Text, txt_carencia.Text,
                        txt_dias_cartorio.Text, txt_id_banco.Text).Execute()
                    limpar_form()

                End If

                ' TB is closed on both branches, and the cleared form is ready for the next id.
                TB.Close()
                txt_id_banco.Focus()

            Else
                MsgBox("Informe a descrição do banco.", MsgBoxStyle.Critical, "Erro.")
                txt_descricao_banco.Focus()
            End If

        Else
            MsgBox("Informe o código do banco.", MsgBoxStyle.Critical, "Erro.")
            txt_id_banco.Focus()
        End If

    End Sub

    Private Sub Rotina_Excluir()

        'Verifica se possui codigo informado
        If txt_id_banco.Text <> "" Then
            ' Nothing is deleted unless the answer is Yes.
            vPergunta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.Question + vbYesNo, "Exclusão")
            'Confirma que deseja excluir
            If vPergunta = vbYes Then
                'Sql para exclusão do registro
                Criar_Comando("delete from banco where id_banco = ?", txt_id_banco.Text).Execute()
                ' The form is cleared whether or not a row matched the id.
                limpar_form()
                txt_id_banco.Focus()
            End If
        Else
            'Caso não tenha selecionado nada aparece uma mensagem
            MsgBox("Selecione um registro para exclusão.", MsgBoxStyle.Critical, "Erro.")
        End If

    End Sub

    Private Sub Rotina_Limpar()
        limpar_form()
        txt_id_banco.Focus()
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        frm_pesq_banco.MdiParent = frm_menu
        frm_pesq_banco.Show()
    End Sub

    Private Sub bt_salvar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click

        Rotina_Salvar()

    End Sub

    Private Sub bt_excluir_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click

        Rotina_Excluir()

    End Sub

    Private Sub bt_limpar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub

    Private Sub bt_sair_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub txt_id_banco_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_banco.LostFocus
        ' Any error during the lookup jumps to Erro instead of propagating.
        On Error GoTo Erro

        'Valida
        If txt_id_banco.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from banco where id_banco = ?", txt_id_banco.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' When no row matches, the boxes keep what was typed, so a new id can be filled in and
            ' saved as an insert.
            If TB.RecordCount > 0 Then
                Call Atualizar_Form()
            End If
            TB.Close()
        End If
        On Error GoTo 0
        Exit Sub

Erro:
        ' State 1 means the recordset is open. Closing only in that case keeps the handler from
        ' failing again when the error came before Open or after Close.
        If TB IsNot Nothing AndAlso TB.State = 1 Then TB.Close()
        MsgBox("Dado inválido.", MsgBoxStyle.Critical, "Erro.")
        txt_id_banco.Focus()


    End Sub

    Private Sub txt_id_banco_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_id_banco.TextChanged

    End Sub

    Private Sub txt_descricao_banco_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_descricao_banco.LostFocus
        ' The description is upper-cased on leaving its box, so text typed there is stored in
        ' upper case once focus moves away before saving.
        txt_descricao_banco.Text = txt_descricao_banco.Text.ToUpper

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub txt_dias_cartorio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_dias_cartorio.TextChanged

    End Sub

    Private Sub txt_carencia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_carencia.TextChanged

    End Sub

    Private Sub txt_descricao_banco_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_descricao_banco.TextChanged

    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
