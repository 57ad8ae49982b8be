''' <summary>
''' Maintains payment-method records in the forma_pagamento table. The user types a code, and
''' leaving that field loads the matching row. Saving inserts or updates depending on whether that
''' code already exists, and deleting removes it after a Yes confirmation. On load, the
''' account-history and accounting-account combos are filled from their tables, and leaving either
''' combo looks up the chosen description to fill the id and derived labels that are saved with the
''' record. All reads reopen and close the shared recordset TB, and every statement that carries
''' values goes through Criar_Comando, which binds them in order to the ? placeholders.
''' </summary>
Public Class frm_cad_fp
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub
    Private Sub Rotina_Limpar()
        Limpar_Form_Cad_Forma_Pagamento()
        txt_codigo_forma_pagamento.Focus()
    End Sub

    Private Sub Limpar_Form_Cad_Forma_Pagamento()
        'Essa rotina é chamada sempre que se clicar no botão Limpar.
        'Ela tem a finalidade de voltar o formulário ao estado original.
        txt_codigo_forma_pagamento.Text = ""
        txt_descricao_forma_pagamento.Text = ""
        ' Only the text is cleared; the combo items loaded at form load are kept.
        cmb_lancar_financeiro.Text = ""
        txt_id_historico_conta.Text = ""
        cmb_descricao_historico_conta.Text = ""
        lbl_dc.Text = ""
        txt_id_conta_contabil.Text = ""
        cmb_descricao_conta_contabil.Text = ""
        lbl_lancar_balancete.Text = ""
        lbl_tipo_despesa.Text = ""
        ' The rate field uses a comma decimal separator; Rotina_Salvar turns it into a dot before
        ' writing.
        txt_taxa_mensal.Text = "0,00"
    End Sub

    Private Sub frm_cad_fp_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F2 to F5 and Esc call the same routines as the Salvar, Excluir, Pesquisar, Limpar and
        ' Sair buttons, so both paths behave identically.
        If e.KeyCode = Keys.F2 Then 'SALVAR
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then 'EXCLUIR
            Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then 'PESQUISAR
            ' The search form is shown as a child of frm_menu, the same way bt_pesquisar_Click
            ' shows it.
            frm_pesq_fp.MdiParent = frm_menu
            frm_pesq_fp.Show()
        ElseIf e.KeyCode = Keys.F5 Then 'LIMPAR
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then 'ESC
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_fp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and replaced by a Tab, so pressing Enter moves to the next control
        ' instead of being typed or triggering a default button.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_forma_pagamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Normal
        ' The fields are reset before the combos are filled, so the form opens with empty values
        ' and the fixed rate text.
        Limpar_Form_Cad_Forma_Pagamento()
        Carregar_Historico_Conta()
        Carregar_Conta_Contabil()
    End Sub
    Private Sub Carregar_Historico_Conta()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from historico_conta order by descricao_historico",
                     Conexao, ADODB.CursorTypeEnum.adOpenDynamic,
                     ADODB.LockTypeEnum.adLockOptimistic)
        ' The blank first item is added only when the table has rows, which lets the user pick no
        ' history; an empty table leaves the combo with no items at all.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_descricao_historico_conta.Items.Add("")
            While Not TB.EOF
                ' Only the description is kept in the list; the matching id is fetched later in
                ' cmb_descricao_historico_conta_LostFocus by searching on this text.
                cmb_descricao_historico_conta.Items.Add(TB.Fields("descricao_historico").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub Carregar_Conta_Contabil()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from conta_contabil order by descricao_conta_contabil",
                     Conexao, ADODB.CursorTypeEnum.adOpenDynamic,
                     ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' The blank first item is added only when rows exist, as in Carregar_Historico_Conta.
            cmb_descricao_conta_contabil.Items.Add("")
            While Not TB.EOF
                cmb_descricao_conta_contabil.Items.Add(TB.Fields("descricao_conta_contabil").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Binds each value, in the order given, to the next ? in texto_sql, so the argument order must
    ''' match the placeholder order exactly. Every value is sent as a wide string of its own length,
    ''' and an empty string is given size 1 rather than 0.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto_sql As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto_sql
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(valor), 1), valor))
        Next
        Return cmd
    End Function

    Private Sub txt_codigo_forma_pagamento_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_codigo_forma_pagamento.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        ' SoNumeros returns 0 for a key it rejects, and that key is then marked handled so it
        ' never reaches the text box.
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_codigo_forma_pagamento_LostFocus(sender As Object, e As EventArgs) Handles txt_codigo_forma_pagamento.LostFocus
        If txt_codigo_forma_pagamento.Text <> "" Then
            ' Pads the code with zeros to six characters, e.g. "42" becomes "000042", so the
            ' lookup and later saves use one stored form; codes with six or more characters are
            ' left unchanged.
            txt_codigo_forma_pagamento.Text = txt_codigo_forma_pagamento.Text.PadLeft(6, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from forma_pagamento where id_fp = ?", txt_codigo_forma_pagamento.Text),
                     , ADODB.CursorTypeEnum.adOpenDynamic,
                     ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' Clears every field, including the code, before filling them from the row; the
                ' code is restored from id_fp on the next line.
                Call Limpar_Dados_FP()

                ' A null column would make its Text assignment raise; with Resume Next the
                ' remaining fields are still filled, and this stays in effect until On Error GoTo
                ' 0.
                On Error Resume Next
                txt_codigo_forma_pagamento.Text = TB.Fields("id_fp").Value
                txt_descricao_forma_pagamento.Text = TB.Fields("descricao_fp").Value
                cmb_lancar_financeiro.Text = TB.Fields("movimenta_financeiro").Value
                txt_id_historico_conta.Text = TB.Fields("id_historico_conta").Value
                cmb_descricao_historico_conta.Text = TB.Fields("descricao_historico").Value
                lbl_dc.Text = TB.Fields("d_c").Value
                txt_id_conta_contabil.Text = TB.Fields("id_conta_contabil").Value
                cmb_descricao_conta_contabil.Text = TB.Fields("descricao_conta_contabil").Value
                lbl_lancar_balancete.Text = TB.Fields("lancar_balancete").Value

                lbl_tipo_despesa.Text = TB.Fields("tipo_despesa").Value

                ' Formatting follows the current culture, so with a comma separator a stored 2.5
                ' shows as "2,50".
                txt_taxa_mensal.Text = Format(TB.Fields("taxa_mensal").Value, "#0.00")
            Else
                ' When the code is not found, the typed code is kept so a new record can be
                ' entered under it; cmb_lancar_financeiro keeps its text in this branch.
                txt_descricao_forma_pagamento.Text = ""
                txt_id_historico_conta.Text = ""
                cmb_descricao_historico_conta.Text = ""
                lbl_dc.Text = ""
                txt_id_conta_contabil.Text = ""
                cmb_descricao_conta_contabil.Text = ""
                lbl_lancar_balancete.Text = ""
                lbl_tipo_despesa.Text = ""
                txt_taxa_mensal.Text = "0,00"
            End If
            TB.Close()
        End If

        On Error GoTo 0
        Exit Sub
        MsgBox("Dado inválido.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Erro.")
        txt_codigo_forma_pagamento.Focus()
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub
    Private Sub Rotina_Salvar()
        If txt_codigo_forma_pagamento.Text <> "" Then
            If txt_descricao_forma_pagamento.Text <> "" Then
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' The recordset is only used to test whether the code exists, which decides
                ' between insert and update.
                TB.Open(Criar_Comando("Select * from forma_pagamento where id_fp = ?", txt_codigo_forma_pagamento.Text),
                     , ADODB.CursorTypeEnum.adOpenDynamic,
                     ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount = 0 Then
                    sql = "insert into forma_pagamento(" +
"id_fp," +
"descricao_fp," +
"movimenta_financeiro," +
"id_historico_conta," +
"descricao_historico," +
"d_c," +
"id_conta_contabil," +
"descricao_conta_contabil," +
"lancar_balancete," +
"tipo_despesa," +
"taxa_mensal" +
") values (?,?,?,?,?,?,?,?,?,?,?)"
                    Criar_Comando(sql,
                        txt_codigo_forma_pagamento.Text,
                        txt_descricao_forma_pagamento.Text,
                        cmb_lancar_financeiro.Text,
                        txt_id_historico_conta.Text,
                        cmb_descricao_historico_conta.Text,
                        lbl_dc.Text,
                        txt_id_conta_contabil.Text,
                        cmb_descricao_conta_contabil.Text,
                        lbl_lancar_balancete.Text,
                        lbl_tipo_despesa.Text,
                        Replace(txt_taxa_mensal.Text, ",", ".")).Execute()
                    ' After a successful insert, every field is cleared, including the code.
                    Call Limpar_Dados_FP()
                Else
                    sql = "update forma_pagamento set " +
"descricao_fp = ?," +
"movimenta_financeiro = ?," +
"id_historico_conta = ?," +
"descricao_historico = ?," +
"d_c = ?," +
"id_conta_contabil = ?," +
"descricao_conta_contabil = ?," +
"lancar_balancete = ?," +
"taxa_mensal = ?," +
"tipo_despesa = ?" +
" where id_fp = ?"
                    ' The arguments follow the placeholder order of the update: taxa_mensal comes
                    ' before tipo_despesa, and the code comes last for the where clause.
                    Criar_Comando(sql,
                        txt_descricao_forma_pagamento.Text,
                        cmb_lancar_financeiro.Text,
                        txt_id_historico_conta.Text,
                        cmb_descricao_historico_conta.Text,
                        lbl_dc.Text,
                        txt_id_conta_contabil.Text,
                        cmb_descricao_conta_contabil.Text,
                        lbl_lancar_balancete.Text,
                        Replace(txt_taxa_mensal.Text, ",", "."),
                        lbl_tipo_despesa.Text,
                        txt_codigo_forma_pagamento.Text).Execute()
                    Call Limpar_Dados_FP()
                End If
                ' TB.Close runs only after the insert or update has executed; the focus then
                ' returns to the code field for the next entry.
                TB.Close()
                txt_codigo_forma_pagamento.Focus()
            Else
                MsgBox("Informe a descrição da forma de pagamento.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Erro.")
                txt_descricao_forma_pagamento.Focus()
            End If
        Else
            MsgBox("Informe o ID da forma de pagamento.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Erro.")
        End If
    End Sub

    ''' <summary>
    ''' Resets the same fields to the same values as Limpar_Form_Cad_Forma_Pagamento, but without
    ''' moving focus.
    ''' </summary>
    Private Sub Limpar_Dados_FP()
        txt_codigo_forma_pagamento.Text = ""
        txt_descricao_forma_pagamento.Text = ""
        cmb_lancar_financeiro.Text = ""
        txt_id_historico_conta.Text = ""
        cmb_descricao_historico_conta.Text = ""
        lbl_dc.Text = ""
        txt_id_conta_contabil.Text = ""
        cmb_descricao_conta_contabil.Text = ""
        lbl_lancar_balancete.Text = ""
        lbl_tipo_despesa.Text = ""
        txt_taxa_mensal.Text = "0,00"
    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        Rotina_Excluir()
    End Sub
    Private Sub Rotina_Excluir()
        If txt_codigo_forma_pagamento.Text <> "" Then
            ' The delete runs only on Yes; nothing checks first that the code exists in the table.
            vPergunta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exclusão")
            If vPergunta = vbYes Then
                ' The code is sent as typed; it was padded to six digits when the code field lost
                ' focus.
                Criar_Comando("delete from forma_pagamento where id_fp = ?", txt_codigo_forma_pagamento.Text).Execute()
                Call Limpar_Dados_FP()
                txt_codigo_forma_pagamento.Focus()
            End If
        Else
            MsgBox("Selecione um registro para exclusão.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Erro.")
        End If
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        frm_pesq_fp.MdiParent = frm_menu
        frm_pesq_fp.Show()
    End Sub

    Private Sub txt_descricao_forma_pagamento_LostFocus(sender As Object, e As EventArgs) Handles txt_descricao_forma_pagamento.LostFocus
        ' Descriptions are upper-cased when leaving the field, so they are saved in capitals.
        txt_descricao_forma_pagamento.Text = txt_descricao_forma_pagamento.Text.ToUpper
    End Sub

    Private Sub cmb_descricao_historico_conta_LostFocus(sender As Object, e As EventArgs) Handles cmb_descricao_historico_conta.LostFocus
        ' An empty combo is skipped, so choosing the blank item leaves the previous id and labels
        ' as they were.
        If cmb_descricao_historico_conta.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from historico_conta where descricao_historico = ?", cmb_descricao_historico_conta.Text),
                     , ADODB.CursorTypeEnum.adOpenDynamic,
                     ADODB.LockTypeEnum.adLockOptimistic)
            ' Fills the history id and its debit/credit and expense-type labels, which are saved
            ' with the record. If the text matches no history, the user is warned and focus goes
            ' back to the combo.
            If TB.RecordCount > 0 Then
                On Error Resume Next
                txt_id_historico_conta.Text = TB.Fields("id_historico_conta").Value
                lbl_dc.Text = TB.Fields("d_c").Value
                ' This lookup and the accounting-account lookup both write lbl_tipo_despesa, so
                ' the value from whichever combo was left last is the one saved.
                lbl_tipo_despesa.Text = TB.Fields("tipo_despesa").Value
            Else
                MsgBox("Histórico de conta não encontrado. Verifique.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Informação.")
                cmb_descricao_historico_conta.Focus()
            End If
            TB.Close()
        End If
    End Sub

    Private Sub cmb_descricao_conta_contabil_LostFocus(sender As Object, e As EventArgs) Handles cmb_descricao_conta_contabil.LostFocus
        If cmb_descricao_conta_contabil.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from conta_contabil where descricao_conta_contabil = ?", cmb_descricao_conta_contabil.Text),
                     , ADODB.CursorTypeEnum.adOpenDynamic,
                     ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                On Error Resume Next
                txt_id_conta_contabil.Text = TB.Fields("id_conta_contabil").Value
                ' The account's somar_balancete value is shown in lbl_lancar_balancete and saved
                ' in the lancar_balancete column of forma_pagamento.
                lbl_lancar_balancete.Text = TB.Fields("somar_balancete").Value
                lbl_tipo_despesa.Text = TB.Fields("tipo_despesa").Value
            Else
                MsgBox("Conta contábil não encontrada. Verifique.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Informação")
                cmb_descricao_conta_contabil.Focus()
            End If
            TB.Close()
        End If
    End Sub
End Class
