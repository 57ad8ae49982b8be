''' <summary>
''' Maintains rows of conta_contabil through a form in which an empty id means a new record and a
''' filled id means an existing one. Leaving the id box loads that row into the controls. Leaving
''' the history combo looks up the matching history id. Save then either inserts with the next id or
''' updates by id, and delete removes by id. Each routine that reads data reassigns the shared
''' recordset TB and closes it at its end, and statements built from user text go through
''' Criar_Comando.
''' </summary>
Public Class frm_cad_conta_contabil

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar()
    End Sub
    ''' <summary>
    ''' Resets every input, which also returns the form to insert mode because Rotina_Salvar treats
    ''' an empty id as a new record; focus goes back to the id box so the next entry starts there.
    ''' </summary>
    Private Sub Rotina_Limpar()
        txt_id_conta_contabil.Text = ""
        txt_descricao_conta_contabil.Text = ""
        txt_id_historico_conta.Text = ""
        cmb_descricao_historico_conta.Text = ""
        cmb_sim_nao.Text = ""
        cmb_tipo_despesa.Text = ""
        cmb_conta_de_juro.Text = ""

        txt_id_conta_contabil.Focus()
    End Sub

    ''' <summary>
    ''' Builds a command on the shared connection whose ? placeholders are filled in the order the
    ''' values are passed, each as an input varchar, so callers must list values in placeholder
    ''' order. The declared size is the value's length but at least 1, so an empty combo text still
    ''' gets size 1 rather than 0.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim comando As New ADODB.Command
        comando.ActiveConnection = Conexao
        comando.CommandText = texto
        For Each valor As String In valores
            comando.Parameters.Append(comando.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, valor.Length), valor))
        Next
        Return comando
    End Function

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        If frm_pesq_conta_contabil.Visible Then frm_pesq_conta_contabil.Activate() Else frm_pesq_conta_contabil.ShowDialog()
    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        Call Rotina_Excluir()
    End Sub
    Private Sub Rotina_Excluir()
        ' Deletes only when an id is present; clearing the form afterwards empties the id, so the
        ' next save inserts rather than updates.
        If txt_id_conta_contabil.Text <> "" Then
            Criar_Comando("delete from conta_contabil where id_conta_contabil = ?", txt_id_conta_contabil.Text).Execute()
            MsgBox("Registro excluído com sucesso.", vbInformation + vbOKOnly, "Informação.")
            Call Rotina_Limpar()
        End If
    End Sub
    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Call Rotina_Salvar()
    End Sub
    Private Sub Rotina_Salvar()
        ' The three checks run in order and stop at the first missing value, moving focus to the
        ' control to fill; the balance and expense-type combos are not checked and may be saved as
        ' empty text.
        If txt_descricao_conta_contabil.Text = "" Then
            MsgBox("Informe a descrição do histórico.", vbInformation + vbOKOnly, "Informação.")
            txt_descricao_conta_contabil.Focus()
            Exit Sub
        End If
        ' The history id is filled only by the description combo's LostFocus lookup, so this
        ' checks that a listed history was chosen, and focus goes to the combo rather than the id
        ' box.
        If txt_id_historico_conta.Text = "" Then
            MsgBox("Informe o histórico de conta.", vbInformation + vbOKOnly, "Informação.")
            cmb_descricao_historico_conta.Focus()
            Exit Sub
        End If
        If cmb_conta_de_juro.Text = "" Then
            MsgBox("Informe a conta de juros.", vbInformation + vbOKOnly, "Informação.")
            cmb_conta_de_juro.Focus()
            Exit Sub
        End If
        If txt_id_conta_contabil.Text = "" Then 'inclusao
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Reading the table in id order puts the highest id on the last row.
            TB.Open("Select * from conta_contabil order by id_conta_contabil", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveLast()
                ' The new id is the last id plus one, padded to six digits: a last id of 000041
                ' gives 42 and then 000042, while an empty table starts at 000001.
                txt_id_conta_contabil.Text = TB.Fields("id_conta_contabil").Value + 1
                txt_id_conta_contabil.Text = txt_id_conta_contabil.Text.PadLeft(6, "0"c)
            Else
                txt_id_conta_contabil.Text = "000001"
            End If
            ' The column list order must match the order of the values passed to Criar_Comando
            ' below.
            sql = "insert into conta_contabil (id_conta_contabil,descricao_conta_contabil,id_historico_conta,descricao_historico_conta," &
            "somar_balancete,tipo_despesa,conta_de_juro) values" &
            " (?, ?, ?, ?, ?, ?, ?)"
            Criar_Comando(sql, txt_id_conta_contabil.Text, txt_descricao_conta_contabil.Text, txt_id_historico_conta.Text, cmb_descricao_historico_conta.Text,
            cmb_sim_nao.Text, cmb_tipo_despesa.Text, cmb_conta_de_juro.Text).Execute()
            ' The form is cleared after the insert, so the new id is not left on screen and a
            ' second save inserts again rather than updating.
            TB.Close()
            Rotina_Limpar()
        Else
            ' Values follow the ? marks in order, with the id last for the where clause; the match
            ' is on the six-digit padded id set when the row was loaded.
            sql = "update conta_contabil set descricao_conta_contabil = ?, id_historico_conta = ?, somar_balancete = ?, tipo_despesa = ?, conta_de_juro = ?, descricao_historico_conta = ? where id_conta_contabil = ?"
            Criar_Comando(sql, txt_descricao_conta_contabil.Text, txt_id_historico_conta.Text, cmb_sim_nao.Text, cmb_tipo_despesa.Text, cmb_conta_de_juro.Text, cmb_descricao_historico_conta.Text, txt_id_conta_contabil.Text).Execute()
            Rotina_Limpar()
        End If
    End Sub

    Private Sub frm_cad_conta_contabil_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar()
        Else
            If e.KeyCode = Keys.F3 Then
                Call Rotina_Excluir()
            Else
                ' Unlike the button, which opens the search as a modal dialog or brings forward
                ' the one open, F4 opens it modeless inside frm_menu.
                If e.KeyCode = Keys.F4 Then
                    frm_pesq_conta_contabil.MdiParent = frm_menu
                    frm_pesq_conta_contabil.Show()
                Else
                    If e.KeyCode = Keys.F5 Then
                        Call Rotina_Limpar()
                    Else
                        If e.KeyCode = Keys.Escape Then
                            Me.Close()
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub frm_cad_conta_contabil_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter acts as Tab: marking the key handled suppresses its default processing, and the
        ' sent Tab moves focus on, which fires the LostFocus lookups of the id and history fields.
        If e.KeyChar = Convert.ToChar(ConsoleKey.Enter) Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_conta_contabil_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both loaders reuse TB in turn, each closing it before the next opens; items are added
        ' without clearing the lists, so they are filled once per form load.
        Call Carregar_Historico_Conta()
        Call Carregar_Tipos_de_Despesa()
    End Sub
    Private Sub Carregar_Tipos_de_Despesa()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from tipo_despesa order by tipo_despesa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                cmb_tipo_despesa.Items.Add(TB.Fields("tipo_despesa").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    Private Sub Carregar_Historico_Conta()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from historico_conta order by descricao_historico", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                cmb_descricao_historico_conta.Items.Add(TB.Fields("descricao_historico").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub cmb_descricao_historico_conta_LostFocus(sender As Object, e As EventArgs) Handles cmb_descricao_historico_conta.LostFocus
        ' An empty combo leaves the history id as it was.
        If cmb_descricao_historico_conta.Text = "" Then Exit Sub
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Maps the description to its id by exact match; on no match the id is cleared, so
        ' Rotina_Salvar refuses to save until a listed history is chosen.
        TB.Open(Criar_Comando("Select * from historico_conta where descricao_historico = ?", cmb_descricao_historico_conta.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            txt_id_historico_conta.Text = TB.Fields("id_historico_conta").Value
        Else
            MsgBox("Registro não encontrado.", vbOKOnly + vbInformation, "Informação.")
            txt_id_historico_conta.Text = ""
        End If
        TB.Close()
    End Sub

    Private Sub txt_id_conta_contabil_LostFocus(sender As Object, e As EventArgs) Handles txt_id_conta_contabil.LostFocus
        If txt_id_conta_contabil.Text = "" Then Exit Sub
        ' Padding before the query means typing 42 searches for 000042, the format Rotina_Salvar
        ' stores ids in.
        txt_id_conta_contabil.Text = txt_id_conta_contabil.Text.PadLeft(6, "0"c)
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from conta_contabil where id_conta_contabil = ?", txt_id_conta_contabil.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Call Atualizar_Form()
        Else
            MsgBox("Registro não encontrado.", vbOKOnly + vbInformation, "Informação.")
            ' Clearing the id on a miss keeps the form in insert mode instead of leaving an id
            ' that an update would match to no row.
            txt_id_conta_contabil.Text = ""
            txt_id_conta_contabil.Focus()
        End If
        TB.Close()
    End Sub
    ''' <summary>
    ''' Expects TB positioned on a row. A null field makes its assignment fail, and Resume Next
    ''' skips only that line, leaving that control empty, so the other fields still load.
    ''' </summary>
    Private Sub Atualizar_Form()
        ' Clearing first means a field whose read is skipped shows blank instead of keeping the
        ' previous record's value.
        txt_descricao_conta_contabil.Text = ""
        txt_id_historico_conta.Text = ""
        cmb_descricao_historico_conta.Text = ""
        cmb_sim_nao.Text = ""
        cmb_tipo_despesa.Text = ""
        cmb_conta_de_juro.Text = ""
        On Error Resume Next
        txt_id_conta_contabil.Text = TB.Fields("id_conta_contabil").Value
        txt_descricao_conta_contabil.Text = TB.Fields("descricao_conta_contabil").Value
        txt_id_historico_conta.Text = TB.Fields("id_historico_conta").Value
        cmb_descricao_historico_conta.Text = TB.Fields("descricao_historico_conta").Value
        cmb_sim_nao.Text = TB.Fields("somar_balancete").Value
        cmb_tipo_despesa.Text = TB.Fields("tipo_despesa").Value
        cmb_conta_de_juro.Text = TB.Fields("conta_de_juro").Value
    End Sub
End Class
