''' <summary>
''' Maintains payment-condition records in the condicao_pagamento table through a form. Each record
''' can be linked to a financing company taken from the financeira table. Every query goes through
''' the shared recordset TB and connection Conexao. The lookup handlers open TB, position it on the
''' matching row and then call Atualizar_Form, which copies its columns into the controls.
''' Rotina_Salvar chooses between an update and an insert depending on whether the typed code
''' already exists. Rotina_Excluir deletes by code after the user confirms. Function keys F2 to F5
''' and Esc mirror the buttons.
''' </summary>
Public Class frm_cad_cp

    ''' <summary>
    ''' The keystroke is discarded (e.Handled) whenever SoNumeros returns 0 for its character code.
    ''' The other numeric fields use this same filter.
    ''' </summary>
    Private Sub txt_acrescimo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_acrescimo.KeyPress


        Dim ch As Short
        ch = Asc(e.KeyChar)

        ch = SoNumeros(ch)


        If ch = 0 Then
            e.Handled = True
        End If

    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Unlike the F5 shortcut, this button also clears the financing-company link. Rotina_Limpar
    ''' alone leaves the company code and combo untouched.
    ''' </summary>
    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click

        txt_codigo_financeira.Text = ""
        cmb_financeira.Text = ""

        Rotina_Limpar()


    End Sub

    ''' <summary>
    ''' Clears the fields and returns focus to the code box so the next record can be typed right
    ''' away.
    ''' </summary>
    Private Sub Rotina_Limpar()


        Call Limpar_Form()
        txt_codigo.Focus()


    End Sub

    ''' <summary>
    ''' Resets only the payment-condition fields; the financing-company code and combo keep their
    ''' values.
    ''' </summary>
    Private Sub Limpar_Form()

        txt_codigo.Text = ""
        txt_descricao.Text = ""
        txt_qtde_parcela.Text = ""
        txt_acrescimo.Text = ""
        txt_primeira_parcela.Text = ""
        txt_intervalo.Text = ""
        txt_coeficiente.Text = ""

    End Sub

    ''' <summary>
    ''' Doubles each backslash and each single quote so the value can sit inside a quoted SQL
    ''' literal. For example, O'K becomes O''K and a\b becomes a\\b.
    ''' </summary>
    Private Function Sql_Texto(ByVal valor As String) As String

        Return Replace(Replace(valor, "\", "\\"), "'", "''")

    End Function

    ''' <summary>
    ''' Several If statements are checked in turn, so each key runs at most one action: F2 saves, F3
    ''' deletes, F4 opens the search form, F5 clears and Esc closes.
    ''' </summary>
    Private Sub frm_cad_cp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F2 Then Rotina_Salvar()
        If e.KeyCode = Keys.F3 Then Rotina_Excluir()

        If e.KeyCode = Keys.F4 Then

            ' The search form is shown as a child of frm_menu, the same way as bt_pesquisar does
            ' it.
            frm_pesq_cp.MdiParent = frm_menu
            frm_pesq_cp.Show()

        End If

        If e.KeyCode = Keys.F5 Then Rotina_Limpar()


        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Pressing Enter is swallowed and sent on as Tab, so Enter moves focus to the next control
    ''' instead of beeping or submitting.
    ''' </summary>
    Private Sub frm_cad_cp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_cp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call Limpar_Form()
        Call Carregar_Financeira()

    End Sub

    ''' <summary>
    ''' Fills the financing combo with every company name, in alphabetical order. A fresh
    ''' client-side recordset replaces whatever TB held before.
    ''' </summary>
    Private Sub Carregar_Financeira()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("select * from financeira order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then

            ' A blank first item lets the user leave the company unset. It is added only when at
            ' least one company exists.
            Me.cmb_financeira.Items.Add("")

            Do While Not TB.EOF

                Me.cmb_financeira.Items.Add(TB.Fields("nome").Value)

                TB.MoveNext()

            Loop


        End If

        TB.Close()

    End Sub

    ''' <summary>
    ''' Looks up the chosen company name and stores its code. Nothing happens if the combo is empty
    ''' or the name is not found.
    ''' </summary>
    Private Sub cmb_financeira_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_financeira.LostFocus

        If cmb_financeira.Text <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select codigo from financeira where nome = '" & Sql_Texto(cmb_financeira.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then

                ' Only the codigo column is selected here, so the On Error Resume Next in
                ' Atualizar_Form skips the other fields. In effect, only the company code is set.
                txt_codigo_financeira.Text = TB.Fields("codigo").Value
                TB.MoveFirst()
                Call Atualizar_Form()

            End If

            TB.Close()

        End If

    End Sub

    Private Sub txt_codigo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_codigo.KeyPress

        Dim ch As Short
        ch = Asc(e.KeyChar)

        ch = SoNumeros(ch)


        If ch = 0 Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Once a code is typed, it is normalised and the matching payment condition is loaded into the
    ''' form. Any runtime error jumps to Pot_Err.
    ''' </summary>
    Private Sub txt_codigo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_codigo.LostFocus

        On Error GoTo Pot_Err

        If txt_codigo.Text <> "" Then
            ' Left-pads the code with zeros to six characters; for example, 42 becomes 000042.
            ' Codes of six or more characters are left unchanged by PadLeft.
            txt_codigo.Text = Format(txt_codigo.Text.PadLeft(6, "0"), "")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from condicao_pagamento where id_cp = '" & Sql_Texto(txt_codigo.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' When no row matches, the remaining fields keep their current contents, so a new
            ' record can be typed under this code.
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Call Atualizar_Form()
            End If

            TB.Close()

        End If
        On Error GoTo 0
        Exit Sub

' Shows an invalid-data message and puts focus back on the code box. TB is not closed on this
' path.
Pot_Err:

        MsgBox("Dado inválido.", MsgBoxStyle.Critical, "Erro.")
        txt_codigo.Focus()


    End Sub

    ''' <summary>
    ''' TB must already be open and positioned on a row. Each column is copied into its control.
    ''' </summary>
    Private Sub Atualizar_Form()

        ' Any field that is missing or fails to convert is skipped, and the next assignment still
        ' runs. This lets the same routine serve recordsets with different column lists.
        On Error Resume Next

        cmb_financeira.Text = TB.Fields("nome").Value
        txt_codigo_financeira.Text = TB.Fields("codigo").Value
        txt_codigo.Text = TB.Fields("id_cp").Value
        txt_descricao.Text = TB.Fields("descricao_cp").Value
        txt_qtde_parcela.Text = TB.Fields("quantidade_parcela_cp").Value
        txt_acrescimo.Text = TB.Fields("acrescimo_cp").Value
        txt_primeira_parcela.Text = TB.Fields("primeira_parcela_cp").Value
        txt_intervalo.Text = TB.Fields("intervalo_cp").Value
        txt_coeficiente.Text = TB.Fields("coeficiente_cp").Value

    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click

        Rotina_Salvar()

    End Sub

    ''' <summary>
    ''' Saving requires both a code and a description. Otherwise a message is shown and focus moves
    ''' to the missing field.
    ''' </summary>
    Private Sub Rotina_Salvar()

        ' Empty numeric fields get defaults before saving: one installment, and zero for the
        ' surcharge, first installment, interval and coefficient.
        If txt_qtde_parcela.Text = "" Then txt_qtde_parcela.Text = "1"
        If txt_acrescimo.Text = "" Then txt_acrescimo.Text = "0"
        If txt_primeira_parcela.Text = "" Then txt_primeira_parcela.Text = "0"
        If txt_intervalo.Text = "" Then txt_intervalo.Text = "0"
        If txt_coeficiente.Text = "" Then txt_coeficiente.Text = "0"

        If txt_codigo.Text <> "" Then
            If txt_descricao.Text <> "" Then

                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from condicao_pagamento where id_cp = '" & Sql_Texto(txt_codigo.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                ' The existence check on id_cp decides between Alterar_Bd for an existing row and
                ' Gravar_Bd for a new one.
                If TB.RecordCount > 0 Then
                    Alterar_Bd()
                Else
                    Gravar_Bd()
                End If

                TB.Close()
                ' After either write the form is cleared, but the financing-company fields remain
                ' for the next record.
                Call Limpar_Form()
                Me.txt_codigo.Focus()

            Else

                MsgBox("Informe a descrição da condição de pagamento.", MsgBoxStyle.Critical, "Erro.")
                txt_descricao.Focus()

            End If
        Else

            MsgBox("Informe o código da condição de pagamento.", MsgBoxStyle.Critical, "Erro.")
            Me.txt_codigo.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Rewrites every column of the row whose id_cp equals the code box, including the company code
    ''' and name.
    ''' </summary>
    Private Sub Alterar_Bd()

        ' In the coefficient, commas are turned into dots before quoting; for example, 1,25 is
        ' stored as 1.25. Every other value is sent as the text typed.
        sql = "update condicao_pagamento set descricao_cp = '" & Sql_Texto(txt_descricao.Text) & "', quantidade_parcela_cp = '" & Sql_Texto(txt_qtde_parcela.Text) & "', acrescimo_cp = '" & Sql_Texto(txt_acrescimo.Text) & "', primeira_parcela_cp = '" & Sql_Texto(txt_primeira_parcela.Text) & "', intervalo_cp = '" & Sql_Texto(txt_intervalo.Text) & "', codigo = '" & Sql_Texto(txt_codigo_financeira.Text) & "',nome = '" & Sql_Texto(cmb_financeira.Text) & "',coeficiente_cp = '" & Sql_Texto(Replace(txt_coeficiente.Text, ",", ".")) & "' where id_cp = '" & Sql_Texto(txt_codigo.Text) & "'"
        Debug.Print(sql)
        Conexao.Execute(sql)


    End Sub

    ''' <summary>
    ''' Inserts a new row with the same columns and the same comma-to-dot conversion as Alterar_Bd.
    ''' </summary>
    Private Sub Gravar_Bd()

        sql = "insert into condicao_pagamento (id_cp,descricao_cp,quantidade_parcela_cp,acrescimo_cp, primeira_parcela_cp,intervalo_cp,coeficiente_cp,codigo,nome) values ('" & Sql_Texto(txt_codigo.Text) & "', '" & Sql_Texto(txt_descricao.Text) & "', '" & Sql_Texto(txt_qtde_parcela.Text) & "','" & Sql_Texto(txt_acrescimo.Text) & "','" & Sql_Texto(txt_primeira_parcela.Text) & "', '" & Sql_Texto(txt_intervalo.Text) & "','" & Sql_Texto(Replace(txt_coeficiente.Text, ",", ".")) & "','" & Sql_Texto(txt_codigo_financeira.Text) & "','" & Sql_Texto(cmb_financeira.Text) & "')"
        Debug.Print(sql)
        Conexao.Execute(sql)

    End Sub

    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click

        Rotina_Excluir()

    End Sub

    ''' <summary>
    ''' With no code present, nothing is deleted and an error message asks the user to select a
    ''' record.
    ''' </summary>
    Private Sub Rotina_Excluir()

        If txt_codigo.Text <> "" Then
            ' The shared vPergunta holds the Yes or No answer. The delete runs only on Yes.
            vPergunta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.Question + vbYesNo, "Exclusão")
            If vPergunta = vbYes Then
                Conexao.Execute("delete from condicao_pagamento where id_cp = '" & Sql_Texto(txt_codigo.Text) & "'")
                Call Limpar_Form()
                Me.txt_codigo.Focus()

            End If
        Else

            MsgBox("Selecione um registro para exclusão.", MsgBoxStyle.Critical, "Erro")
            Me.txt_codigo.Focus()

        End If

    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click

        frm_pesq_cp.MdiParent = frm_menu
        frm_pesq_cp.Show()

    End Sub

    ''' <summary>
    ''' The installment, first-installment, interval and coefficient boxes all use the SoNumeros
    ''' keystroke filter.
    ''' </summary>
    Private Sub txt_qtde_parcela_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_qtde_parcela.KeyPress

        Dim ch As Short
        ch = Asc(e.KeyChar)

        ch = SoNumeros(ch)


        If ch = 0 Then
            e.Handled = True
        End If

    End Sub


    Private Sub txt_primeira_parcela_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_primeira_parcela.KeyPress

        Dim ch As Short
        ch = Asc(e.KeyChar)

        ch = SoNumeros(ch)


        If ch = 0 Then
            e.Handled = True
        End If

    End Sub

    Private Sub txt_intervalo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_intervalo.KeyPress

        Dim ch As Short
        ch = Asc(e.KeyChar)

        ch = SoNumeros(ch)


        If ch = 0 Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Because of this filter, whether a comma can be typed here depends on SoNumeros. The
    ''' comma-to-dot conversion at save time only matters if it lets one through.
    ''' </summary>
    Private Sub txt_coeficiente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_coeficiente.KeyPress

        Dim ch As Short
        ch = Asc(e.KeyChar)

        ch = SoNumeros(ch)


        If ch = 0 Then
            e.Handled = True
        End If


    End Sub

    ''' <summary>
    ''' The description is stored in upper case, since this runs before the save reads the field.
    ''' </summary>
    Private Sub txt_descricao_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_descricao.LostFocus

        txt_descricao.Text = txt_descricao.Text.ToUpper()

    End Sub

    Private Sub txt_codigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_codigo.TextChanged


    End Sub

    ''' <summary>
    ''' Walks through every payment condition and, one row at a time, sets its nome column to the
    ''' fixed text in vPesquisa1. The company code column is not changed.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from condicao_pagamento", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            Do While Not TB.EOF

                vPesquisa0 = TB.Fields("id_cp").Value
                ' The same literal is used for every row, and it is placed in the SQL without
                ' Sql_Texto.
                vPesquisa1 = "LOSANGO"

                sql = "update condicao_pagamento set nome = '" & vPesquisa1 & "' where id_cp = '" & Sql_Texto(vPesquisa0) & "'"

                Conexao.Execute(sql)
                TB.MoveNext()


            Loop
        End If

        TB.Close()

    End Sub
End Class
