''' <summary>
''' Maintains the forma_pagamento table through a data-entry form. The user types a code, and
''' leaving that field either loads the matching row into the controls or clears them for a new
''' entry. Saving then inserts or updates the row, and deleting removes it by that code. On load,
''' the two combos are filled with descriptions from historico_conta and conta_contabil, and leaving
''' either combo looks up its description to fill the related id and flag labels that the save
''' writes back. Every query reuses the shared TB recordset and the Conexao connection, opening and
''' closing TB within a single handler.
''' </summary>
Public Class frm_cad_fp

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub

    ''' <summary>
    ''' Clears the form and returns focus to the code field so the next entry starts there; the
    ''' clear button and F5 both use it.
    ''' </summary>
    Private Sub Rotina_Limpar()
        Limpar_Form_Cad_Forma_Pagamento()
        txt_codigo_forma_pagamento.Focus()
    End Sub

    ''' <summary>
    ''' Empties every control, including the labels that only lookups fill, so values from a
    ''' previous record are not carried into the next save.
    ''' </summary>
    Private Sub Limpar_Form_Cad_Forma_Pagamento()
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
    End Sub

    ''' <summary>
    ''' Shortcut map: F2 saves, F3 deletes, F4 opens the search form inside frm_menu, F5 clears and
    ''' Escape closes, each calling the same routine as its button.
    ''' </summary>
    Private Sub frm_cad_fp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then
            frm_pesq_fp.MdiParent = frm_menu
            frm_pesq_fp.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_fp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' The Enter character is swallowed and a Tab keystroke is sent instead, so focus moves to
        ' the next control and the LostFocus lookup of the field being left runs.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send("{TAB}")

        End If
    End Sub

    ''' <summary>
    ''' Fields are cleared before the combos are filled. The combo lists are appended to rather than
    ''' replaced, so filling them relies on running once per form instance.
    ''' </summary>
    Private Sub frm_cad_forma_pagamento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Limpar_Form_Cad_Forma_Pagamento()
        Carregar_Historico_Conta()
        Carregar_Conta_Contabil()

    End Sub

    ''' <summary>
    ''' Escapes text before it is spliced into a quoted SQL literal by doubling each quote and each
    ''' backslash. For example, O'Brien becomes O''Brien and a\b becomes a\\b, while Nothing becomes
    ''' an empty string.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Fills the history combo with descriptions in alphabetical order. Only the descriptions are
    ''' kept, so the id and flags are fetched later by cmb_descricao_historico_conta_LostFocus. The
    ''' client-side cursor makes RecordCount report the real number of rows.
    ''' </summary>
    Private Sub Carregar_Historico_Conta()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from historico_conta order by descricao_historico", Conexao, _
                ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' The leading empty item lets the user pick no history. It is added only when the
            ' table has rows, so an empty table leaves the combo with no items at all.
            cmb_descricao_historico_conta.Items.Add("")
            While Not TB.EOF
                cmb_descricao_historico_conta.Items.Add(TB.Fields("descricao_historico").Value)

                TB.MoveNext()
            End While

        End If
        TB.Close()

    End Sub

    ''' <summary>
    ''' Same pattern as the history list, for accounting accounts; the id and balance flag are
    ''' filled in by cmb_descricao_conta_contabil_LostFocus.
    ''' </summary>
    Private Sub Carregar_Conta_Contabil()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from conta_contabil order by descricao_conta_contabil", Conexao, _
                ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_descricao_conta_contabil.Items.Add("")
            While Not TB.EOF
                cmb_descricao_conta_contabil.Items.Add(TB.Fields("descricao_conta_contabil").Value)

                TB.MoveNext()
            End While

        End If
        TB.Close()

    End Sub

    ''' <summary>
    ''' Passes each keystroke through SoNumeros, and a returned zero cancels the key, so the code
    ''' field accepts only characters that SoNumeros lets through.
    ''' </summary>
    Private Sub txt_codigo_forma_pagamento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_codigo_forma_pagamento.KeyPress
        Dim nAscii As Short
        nAscii = Asc(e.KeyChar)
        nAscii = SoNumeros(nAscii)
        If nAscii = 0 Then e.Handled = True
    End Sub

    Private Sub txt_codigo_forma_pagamento_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_codigo_forma_pagamento.LostFocus
        ' An empty code does nothing, leaving whatever the other fields hold.
        If txt_codigo_forma_pagamento.Text <> "" Then
            ' Codes are looked up and stored as zero-padded text. For example, 42 becomes 000042,
            ' while a code already six or more characters long is left unchanged.
            txt_codigo_forma_pagamento.Text = txt_codigo_forma_pagamento.Text.PadLeft(6, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from forma_pagamento where id_fp = '" & Texto_Sql(txt_codigo_forma_pagamento.Text) & "'", Conexao, _
                    ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then

                ' Clears every field, including the code, which is immediately restored from
                ' id_fp.
                Limpar_Dados_FP()
                ' A column whose value cannot be placed in a control, such as a Null, raises an
                ' error; resuming skips that one field and keeps filling the rest.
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
            Else
                ' No row exists for this code, so the form is prepared for a new record. The
                ' padded code is kept, and cmb_lancar_financeiro keeps whatever text it already
                ' had.
                txt_descricao_forma_pagamento.Text = ""
                txt_id_historico_conta.Text = ""
                cmb_descricao_historico_conta.Text = ""
                lbl_dc.Text = ""
                txt_id_conta_contabil.Text = ""
                cmb_descricao_conta_contabil.Text = ""
                lbl_lancar_balancete.Text = ""
                lbl_tipo_despesa.Text = ""

            End If
            TB.Close()
        End If
        On Error GoTo 0

        Exit Sub
Erro_Sub:
        MsgBox("Dado inválido.", MsgBoxStyle.Critical, "Erro.")
        txt_codigo_forma_pagamento.Focus()
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub

    ''' <summary>
    ''' Requires both a code and a description. The lookup by code decides the statement: for code
    ''' 000042 with no row, all ten columns are inserted; if the row exists, the other nine columns
    ''' are updated where id_fp matches.
    ''' </summary>
    Private Sub Rotina_Salvar()
        If txt_codigo_forma_pagamento.Text <> "" Then
            If txt_descricao_forma_pagamento.Text <> "" Then
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from forma_pagamento where id_fp = '" & Texto_Sql(txt_codigo_forma_pagamento.Text) & "'",
                        Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount = 0 Then
                    ' Columns and values are listed in the same order, and every value, the id
                    ' included, is written as quoted, escaped text.
                    sql = "insert into forma_pagamento(id_fp,descricao_fp,movimenta_financeiro,id_historico_conta,descricao_historico,d_c,id_conta_contabil,descricao_conta_contabil," _
                    & " lancar_balancete,tipo_despesa) values ('" _
                    & Texto_Sql(txt_codigo_forma_pagamento.Text) & "', '" _
                    & Texto_Sql(txt_descricao_forma_pagamento.Text) & "','" _
                    & Texto_Sql(cmb_lancar_financeiro.Text) & "', '" _
                    & Texto_Sql(txt_id_historico_conta.Text) & "','" _
                    & Texto_Sql(cmb_descricao_historico_conta.Text) & "', '" _
                    & Texto_Sql(lbl_dc.Text) & "', '" _
                    & Texto_Sql(txt_id_conta_contabil.Text) & "', '" _
                    & Texto_Sql(cmb_descricao_conta_contabil.Text) & "','" _
                    & Texto_Sql(lbl_lancar_balancete.Text) & "','" _
                    & Texto_Sql(lbl_tipo_despesa.Text) & "')"
                    Conexao.Execute(sql)
                    ' Clearing after the write leaves the form empty for the next entry, and focus
                    ' returns to the code field below.
                    Limpar_Dados_FP()
                Else
                    sql = "update forma_pagamento set descricao_fp = '" _
                    & Texto_Sql(txt_descricao_forma_pagamento.Text) & "', movimenta_financeiro = '" _
                    & Texto_Sql(cmb_lancar_financeiro.Text) & "', id_historico_conta = '" _
                    & Texto_Sql(txt_id_historico_conta.Text) & "', descricao_historico = '" _
                    & Texto_Sql(cmb_descricao_historico_conta.Text) & "', d_c = '" _
                    & Texto_Sql(lbl_dc.Text) & "', id_conta_contabil = '" _
                    & Texto_Sql(txt_id_conta_contabil.Text) & "', descricao_conta_contabil = '" _
                    & Texto_Sql(cmb_descricao_conta_contabil.Text) & "', lancar_balancete = '" _
                       & Texto_Sql(lbl_lancar_balancete.Text) & "', tipo_despesa = '" _
                    & Texto_Sql(lbl_tipo_despesa.Text) & "' where id_fp = '" _
                    & Texto_Sql(txt_codigo_forma_pagamento.Text) & "'"

                    Conexao.Execute(sql)
                    Limpar_Dados_FP()
                End If
                ' TB served only the existence check, so it is closed after the insert or update
                ' has run.
                TB.Close()
                txt_codigo_forma_pagamento.Focus()
            Else
                MsgBox("Informe a descrição da forma de pagamento.", MsgBoxStyle.Critical, "Erro.")
                txt_descricao_forma_pagamento.Focus()
            End If
        Else
            MsgBox("Informe o ID da forma de pagamento.", MsgBoxStyle.Critical, "Erro.")
        End If
    End Sub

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
    End Sub
    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Rotina_Excluir()
    End Sub

    Private Sub Rotina_Excluir()
        If txt_codigo_forma_pagamento.Text <> "" Then
            ' Deletes by the code currently in the field after a Yes/No confirmation, and
            ' answering No leaves the form untouched. The delete statement runs whether or not a
            ' row exists for that code.
            vPergunta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Exclusão")
            If vPergunta = MsgBoxResult.Yes Then
                Conexao.Execute("delete from forma_pagamento where id_fp = '" & Texto_Sql(txt_codigo_forma_pagamento.Text) & "'")
                Limpar_Dados_FP()
                txt_codigo_forma_pagamento.Focus()
            End If
        Else
            MsgBox("Selecione um registro para exclusão.", MsgBoxStyle.Critical, "Erro.")
        End If
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        ' Same action as the F4 shortcut: the search form opens as a child window of frm_menu.
        frm_pesq_fp.MdiParent = frm_menu
        frm_pesq_fp.Show()
    End Sub

    Private Sub txt_descricao_forma_pagamento_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_descricao_forma_pagamento.LostFocus
        ' Descriptions are kept in upper case, so typing "cartao" leaves "CARTAO" in the field,
        ' which is what the save writes.
        txt_descricao_forma_pagamento.Text = txt_descricao_forma_pagamento.Text.ToUpper
    End Sub

    Private Sub cmb_descricao_historico_conta_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_descricao_historico_conta.LostFocus
        ' Resolves the chosen history by exact description and copies its id, d_c and tipo_despesa
        ' into the form. An unknown description shows a message and returns focus to the combo,
        ' while values from an earlier match stay in place.
        If cmb_descricao_historico_conta.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from historico_conta where descricao_historico = '" & Texto_Sql(cmb_descricao_historico_conta.Text) & "'", Conexao, _
                    ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' Resuming on error lets a Null column skip only its own label instead of stopping
                ' the remaining assignments.
                On Error Resume Next
                txt_id_historico_conta.Text = TB.Fields("id_historico_conta").Value
                lbl_dc.Text = TB.Fields("d_c").Value
                lbl_tipo_despesa.Text = TB.Fields("tipo_despesa").Value
            Else
                MsgBox("Histórico de conta não encontrado. Verifique.", MsgBoxStyle.Information, "Informação.")
                cmb_descricao_historico_conta.Focus()
            End If
            TB.Close()
        End If
    End Sub

    Private Sub cmb_descricao_conta_contabil_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_descricao_conta_contabil.LostFocus
        ' Resolves the account by exact description. The somar_balancete column fills
        ' lbl_lancar_balancete, which is saved as lancar_balancete.
        If cmb_descricao_conta_contabil.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from conta_contabil where descricao_conta_contabil = '" & Texto_Sql(cmb_descricao_conta_contabil.Text) & "'", Conexao, _
                    ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                On Error Resume Next
                txt_id_conta_contabil.Text = TB.Fields("id_conta_contabil").Value
                lbl_lancar_balancete.Text = TB.Fields("somar_balancete").Value
                ' Both this lookup and the history lookup write lbl_tipo_despesa, so whichever
                ' combo was left last decides the value that gets saved.
                lbl_tipo_despesa.Text = TB.Fields("tipo_despesa").Value
            Else
                ' On an unknown account, focus returns to the combo, and the id and labels from
                ' any earlier match remain unchanged.
                MsgBox("Conta contábil não encontrada. Verifique.", MsgBoxStyle.Information, "Informação")
                cmb_descricao_conta_contabil.Focus()
            End If
            TB.Close()
        End If
    End Sub
End Class
