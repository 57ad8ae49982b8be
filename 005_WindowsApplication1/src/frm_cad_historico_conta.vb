''' <summary>
''' Maintains rows of the historico_conta table (code, description, debit/credit flag) through this
''' form. Leaving the code box looks the record up. Rotina_Salvar inserts when the code is empty and
''' updates otherwise, and Rotina_Excluir deletes. All SQL goes through Criar_Comando as positional
''' parameters on the shared Conexao, while the shared recordset TB serves lookup and insert. Codes
''' are left-padded with zeros to six characters before querying, so a typed "12" matches "000012".
''' </summary>
Public Class frm_cad_historico_conta


    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
        txt_id_historico.Focus()
    End Sub
    Private Sub Rotina_Limpar()
        txt_id_historico.Text = ""
        txt_descricao_historico.Text = ""
        cmb_dc.Text = ""
        txt_id_historico.Focus()
    End Sub
    Private Sub frm_cad_historico_conta_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Function keys mirror the buttons. F4 opens the search form as a modeless MDI child of
        ' frm_menu, unlike the search button.
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then
            frm_pesq_conta_historico.MdiParent = frm_menu
            frm_pesq_conta_historico.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_historico_conta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' Marking Enter handled suppresses its default processing, and the sent Tab moves
            ' focus to the next control.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_historico_conta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub Atualizar_Form()
        ' Reads TB's current row, so it must run while TB is open and positioned, before the
        ' lookup closes it.
        txt_id_historico.Text = TB.Fields!id_historico_conta.Value
        txt_descricao_historico.Text = TB.Fields!descricao_historico.Value
        cmb_dc.Text = TB.Fields!d_c.Value
    End Sub

    ''' <summary>
    ''' Values become varchar input parameters in the order given, so they must follow the order of
    ''' the ? placeholders. Each size is at least 1, so "" gets size 1 and "000012" gets 6.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto_sql As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto_sql
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(valor), 1), valor))
        Next
        Return cmd
    End Function

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        Rotina_Excluir()
    End Sub
    Private Sub Rotina_Excluir()
        If Not (txt_id_historico.Text = "") Then
            Dim afetados As Object = Nothing
            ' Execute writes the affected row count into afetados, and zero means no row had the
            ' padded code.
            Criar_Comando("delete from historico_conta where id_historico_conta = ?", txt_id_historico.Text.PadLeft(6, "0")).Execute(afetados)
            If CInt(afetados) > 0 Then
                Rotina_Limpar()
                MsgBox("Registro excluído com sucesso.", vbInformation, "Informação.")
            Else
                ' Cleared first: the message box takes the focus, and the code box's lookup would repeat the message.
                txt_id_historico.Text = ""
                MsgBox("Registro não encontrado.", vbInformation, "Informação.")
            End If
            txt_id_historico.Focus()
        Else
            MsgBox("Escolha um registro para excluir.", vbInformation, "Informação.")
            txt_id_historico.Focus()
        End If
    End Sub
    Private Sub txt_id_historico_LostFocus(sender As Object, e As EventArgs) Handles txt_id_historico.LostFocus
        Dim massa As String
        If Not (txt_id_historico.Text = "") Then
            massa = txt_id_historico.Text
            ' Padding turns "12" into "000012"; text of six or more characters is left unchanged.
            txt_id_historico.Text = massa.PadLeft(6, "0")
            TB = New ADODB.Recordset
            ' A client-side cursor makes RecordCount return the actual row count, which the test
            ' below relies on.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from historico_conta where id_historico_conta = ?", txt_id_historico.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Atualizar_Form()
            Else
                MsgBox("Registro não encontrado.", vbInformation, "Informação.")
                txt_id_historico.Focus()
                ' With the box emptied, the next time it loses focus the lookup is skipped.
                txt_id_historico.Text = ""
            End If
            TB.Close()
        End If
    End Sub

    Private Sub txt_id_historico_TextChanged(sender As Object, e As EventArgs) Handles txt_id_historico.TextChanged
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub
    Private Sub Rotina_Salvar()
        If txt_descricao_historico.Text = "" Then
            MsgBox("Informe a descrição do histórico.", vbInformation, "Informação.")
            txt_descricao_historico.Focus()
            Exit Sub
        End If
        If cmb_dc.Text = "" Then
            MsgBox("Informe se a conta é Debito ou Crédito.", vbInformation, "Infomação.")
            cmb_dc.Focus()
            Exit Sub
        End If
        If txt_id_historico.Text = "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Rows are read in code order, so MoveLast lands on the highest code. For example, a
            ' last code of 41 gives 42, padded to "000042".
            TB.Open("Select * from historico_conta order by id_historico_conta", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveLast()
                txt_id_historico.Text = TB.Fields!id_historico_conta.Value + 1
                txt_id_historico.Text = txt_id_historico.Text.PadLeft(6, "0")
            Else
                ' An empty table starts numbering at "000001".
                txt_id_historico.Text = "000001"
            End If
            sql = "insert into historico_conta (id_historico_conta,descricao_historico,d_c) values (?, ?, ?)"
            ' The parameter order (code, description, flag) matches the column list. TB stays open
            ' until after the insert.
            Criar_Comando(sql, txt_id_historico.Text, txt_descricao_historico.Text, cmb_dc.Text).Execute()
            TB.Close()
            Rotina_Limpar()
        Else
            ' The WHERE parameter comes last here, so the padded code is passed third.
            sql = "update historico_conta set descricao_historico = ?, d_c = ? where id_historico_conta = ?"
            Dim afetados As Object = Nothing
            Criar_Comando(sql, txt_descricao_historico.Text, cmb_dc.Text, txt_id_historico.Text.PadLeft(6, "0")).Execute(afetados)
            If CInt(afetados) > 0 Then
                Rotina_Limpar()
            Else
                txt_id_historico.Text = ""
                MsgBox("Registro não encontrado.", vbInformation, "Informação.")
                txt_id_historico.Focus()
            End If
        End If
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        ' If the search form is already showing as the F4 child, it is only brought forward;
        ' otherwise it opens modally.
        If frm_pesq_conta_historico.Visible Then frm_pesq_conta_historico.Activate() Else frm_pesq_conta_historico.ShowDialog()
    End Sub

    Private Sub txt_descricao_historico_LostFocus(sender As Object, e As EventArgs) Handles txt_descricao_historico.LostFocus
        ' Clicking a button moves focus out of this box first, so the uppercase text is in place
        ' before a button-driven save runs.
        txt_descricao_historico.Text = txt_descricao_historico.Text.ToUpper
    End Sub
End Class
