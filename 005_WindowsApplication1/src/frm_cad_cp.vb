' Maintains payment-condition records in the condicao_pagamento table, each optionally tied to a
' row from the financeira table. Typing a code or picking a financeira runs a lookup whose result
' is left in the shared recordset TB, and Atualizar_Form then copies it into the controls.
' Rotina_Salvar, Rotina_Excluir and the lookups build their SQL through Criar_Comando on the
' shared connection Conexao. Function keys F2–F5 and Escape mirror the buttons, and Enter moves
' focus to the next field.
Imports System.Data.OleDb
Imports ADODB
Public Class frm_cad_cp
    ''' <summary>
    ''' The key is discarded whenever SoNumeros returns 0 for its character code; the other KeyPress
    ''' handlers below use the same filter.
    ''' </summary>
    Private Sub txt_acrescimo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_acrescimo.KeyPress
        Dim tecla As Int16 = Asc(e.KeyChar)
        tecla = SoNumeros(tecla)
        If tecla = 0 Then e.Handled = True
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Unlike Rotina_Limpar (also bound to F5), the button clears the financeira code and name as
    ''' well.
    ''' </summary>
    Private Sub bt_limpar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Me.txt_codigo_financeira.Text = ""
        Me.cmb_financeira.Text = ""

        Rotina_Limpar()

    End Sub

    Private Sub Rotina_Limpar()

        Call Limpar_Form()
        txt_codigo.Focus()

    End Sub

    Private Sub Limpar_Form()
        Me.txt_codigo.Text = ""
        Me.txt_descricao.Text = ""
        Me.txt_qtde_parcela.Text = ""
        Me.txt_acrescimo.Text = ""
        Me.txt_primeira_parcela.Text = ""
        Me.txt_intervalo.Text = ""
        Me.txt_coeficiente.Text = ""
        ' Exceção defaults to "N", one of the only two values Rotina_Salvar accepts.
        txt_excecao.Text = "N"
    End Sub

    Private Sub frm_cad_cp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F2 Then
            ' F4 opens the same search form as bt_pesquisar, inside the main MDI window.
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Call Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then
            frm_pesq_cp.MdiParent = frm_menu
            frm_pesq_cp.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub frm_cad_cp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and replaced by a TAB keystroke, so Enter advances to the next field
        ' instead of reaching the focused control.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_cp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Normal

        Call Limpar_Form()
        ' The combo is filled once here; reopening the form would be the way to pick up new
        ' financeira rows.
        Call Carregar_Financeira()

    End Sub

    Private Sub Carregar_Financeira()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("select * from financeira order by nome", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' The leading blank item is added only when the table has rows, which lets the user clear
        ' the selection.
        If TB.RecordCount > 0 Then
            Me.cmb_financeira.Items.Add("")
            Do While Not TB.EOF
                Me.cmb_financeira.Items.Add(TB.Fields("nome").Value)

                TB.MoveNext()
            Loop
        End If

        TB.Close()

    End Sub

    Private Sub cmb_financeira_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_financeira.LostFocus

        If Me.cmb_financeira.Text <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' This recordset holds only the codigo column, so in Atualizar_Form every other field
            ' read fails and is skipped under On Error Resume Next, and only the financeira code
            ' is filled.
            TB.Open(Criar_Comando("Select codigo from financeira where nome = ?", Me.cmb_financeira.Text), System.Type.Missing, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                txt_codigo_financeira.Text = TB.Fields("codigo").Value
                TB.MoveFirst()
                Call Atualizar_Form()
            End If
            TB.Close()

        End If
    End Sub

    Private Sub txt_codigo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_codigo.KeyPress

        Dim tecla As Int16 = Asc(e.KeyChar)
        tecla = SoNumeros(tecla)
        If tecla = 0 Then e.Handled = True

    End Sub

    Private Sub txt_codigo_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_codigo.LostFocus

        On Error GoTo L0

        If txt_codigo.Text <> "" Then

            ' Codes are stored zero-padded to six characters, for example "42" becomes "000042",
            ' so the lookup and any later save use the padded form.
            txt_codigo.Text = Format(txt_codigo.Text.PadLeft(6, "0"))

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from condicao_pagamento where id_cp = ?", txt_codigo.Text), System.Type.Missing, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            ' An unknown code leaves the other fields untouched, so the user can go on and type a
            ' new record under that code.
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Call Atualizar_Form()
            End If
            TB.Close()

        End If

        On Error GoTo 0
        Exit Sub

' Any runtime error in the lookup, including a failed query, ends here and puts focus back on the
' code field.
L0:
        MsgBox("Dado inválido.", MsgBoxStyle.Critical, "Erro.")
        txt_codigo.Focus()

    End Sub

    ''' <summary>
    ''' Reads the current row of the shared TB, so the caller must have opened it and positioned it
    ''' first. Fields missing from the recordset are skipped silently; each control keeps its old
    ''' text in that case.
    ''' </summary>
    Private Sub Atualizar_Form()

        On Error Resume Next

        Me.cmb_financeira.Text = TB.Fields("nome").Value
        Me.txt_codigo_financeira.Text = TB.Fields("codigo").Value
        Me.txt_codigo.Text = TB.Fields("id_cp").Value
        Me.txt_descricao.Text = TB.Fields("descricao_cp").Value
        Me.txt_qtde_parcela.Text = TB.Fields("quantidade_parcela_cp").Value
        Me.txt_acrescimo.Text = TB.Fields("acrescimo_cp").Value
        Me.txt_primeira_parcela.Text = TB.Fields("primeira_parcela_cp").Value
        Me.txt_intervalo.Text = TB.Fields("intervalo_cp").Value
        Me.txt_coeficiente.Text = TB.Fields("coeficiente_cp").Value
        txt_excecao.Text = TB.Fields("excecao").Value

    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Call Rotina_Salvar()
    End Sub

    Private Sub Rotina_Salvar()

        ' Blank numeric fields get defaults before saving: one installment, and zero for
        ' surcharge, first installment, interval and coefficient.
        If txt_qtde_parcela.Text = "" Then txt_qtde_parcela.Text = "1"
        If Me.txt_acrescimo.Text = "" Then Me.txt_acrescimo.Text = "0"
        If Me.txt_primeira_parcela.Text = "" Then Me.txt_primeira_parcela.Text = "0"
        If Me.txt_intervalo.Text = "" Then Me.txt_intervalo.Text = "0"
        If Me.txt_coeficiente.Text = "" Then Me.txt_coeficiente.Text = "0"
        If Me.txt_excecao.Text = "" Then Me.txt_excecao.Text = "N"
        ' Only "S" or "N" is accepted; txt_excecao_TextChanged uppercases input, so a typed "s"
        ' passes too.
        If Me.txt_excecao.Text <> "S" And Me.txt_excecao.Text <> "N" Then
            MsgBox("Informe S para Sim ou N para não", MsgBoxStyle.Information, "Informação.")
            Me.txt_excecao.Text = ""
            Me.txt_excecao.Focus()
            Exit Sub
        End If

        If txt_codigo.Text <> "" Then

            If txt_descricao.Text <> "" Then

                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' An existing id_cp chooses an update and a missing one an insert; TB is opened
                ' here only for that check, which is why it is closed afterwards.
                TB.Open(Criar_Comando("Select * from condicao_pagamento where id_cp = ?", txt_codigo.Text), System.Type.Missing, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                If TB.RecordCount > 0 Then
                    Call Alterar_Bd()
                Else
                    Call Gravar_Bd()
                End If

                TB.Close()
                ' The form is cleared after each successful path, so the saved values no longer
                ' appear on screen.
                Call Limpar_Form()
                txt_codigo.Focus()

            Else

                MsgBox("Informe a descrição da condição de pagamento.", MsgBoxStyle.Critical, "Erro.")
                txt_descricao.Focus()

            End If

        Else

            MsgBox("Informe o código da condição de pagamento.", MsgBoxStyle.Critical, "Erro.")
            txt_codigo.Focus()

        End If

    End Sub

    Private Sub Alterar_Bd()

        ' The ? placeholders are filled by position, so the argument order in the call below must
        ' match this column list, with id_cp last for the WHERE clause.
        sql = "update condicao_pagamento set descricao_cp = ?, quantidade_parcela_cp = ?, acrescimo_cp = ?, primeira_parcela_cp = ?, " & _
            "intervalo_cp = ?, codigo = ?,nome = ?,excecao = ?, coeficiente_cp = ? where id_cp = ?"
        Debug.Print(sql)
        ' The coefficient's decimal comma becomes a dot, for example "1,25" is sent as "1.25".
        Criar_Comando(sql, txt_descricao.Text, txt_qtde_parcela.Text, txt_acrescimo.Text, txt_primeira_parcela.Text, _
            txt_intervalo.Text, txt_codigo_financeira.Text, cmb_financeira.Text, txt_excecao.Text, Replace(txt_coeficiente.Text, ",", "."), _
            txt_codigo.Text).Execute()

    End Sub

    Private Sub Gravar_Bd()

        ' The column order differs from Alterar_Bd; the values passed below follow this insert
        ' list, not the update.
        sql = "insert into condicao_pagamento (id_cp,descricao_cp,quantidade_parcela_cp,acrescimo_cp, " & _
              "primeira_parcela_cp,intervalo_cp,coeficiente_cp,codigo,nome,excecao) " & _
              "values (?, ?, ?,?,?, ?,?,?, ?,?)"
        Debug.Print(sql)
        Criar_Comando(sql, txt_codigo.Text, txt_descricao.Text, txt_qtde_parcela.Text, txt_acrescimo.Text, txt_primeira_parcela.Text, _
              txt_intervalo.Text, Replace(txt_coeficiente.Text, ",", "."), txt_codigo_financeira.Text, cmb_financeira.Text, txt_excecao.Text).Execute()

    End Sub

    ''' <summary>
    ''' Each value becomes a positional adVarChar input parameter, in the same order as the ? marks
    ''' in texto. The size is the value's length but at least 1, so an empty string still gets a
    ''' size of 1. The caller runs the command with Execute or passes it to Recordset.Open.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command

        Dim comando As New ADODB.Command
        comando.ActiveConnection = Conexao
        comando.CommandText = texto
        For Each valor As String In valores
            comando.Parameters.Append(comando.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(Len(valor), 1), valor))
        Next
        Return comando

    End Function

    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Call Rotina_Excluir()
    End Sub

    Private Sub Rotina_Excluir()

        ' Deletion uses only the code in the text box, so a code typed but never looked up can
        ' still be deleted once confirmed.
        If txt_codigo.Text <> "" Then
            vPergunta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Exclusão")

            If vPergunta = vbYes Then
                ' The record is removed only after the user answers Yes.
                Criar_Comando("delete from condicao_pagamento where id_cp = ?", txt_codigo.Text).Execute()
                Call Limpar_Form()
                txt_codigo.Focus()
            End If
        Else
            MsgBox("Selecione um registro para exclusão.", MsgBoxStyle.Critical, "Erro")
            txt_codigo.Focus()
        End If

    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        frm_pesq_cp.MdiParent = frm_menu
        frm_pesq_cp.Show()
    End Sub

    Private Sub txt_qtde_parcela_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_qtde_parcela.KeyPress

        Dim tecla As Int16 = Asc(e.KeyChar)
        tecla = SoNumeros(tecla)
        If tecla = 0 Then e.Handled = True

    End Sub

    Private Sub txt_primeira_parcela_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_primeira_parcela.KeyPress

        Dim tecla As Int16 = Asc(e.KeyChar)
        tecla = SoNumeros(tecla)
        If tecla = 0 Then e.Handled = True

    End Sub

    Private Sub txt_intervalo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_intervalo.KeyPress

        Dim tecla As Int16 = Asc(e.KeyChar)
        tecla = SoNumeros(tecla)
        If tecla = 0 Then e.Handled = True

    End Sub

    Private Sub txt_coeficiente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_coeficiente.KeyPress

        Dim tecla As Int16 = Asc(e.KeyChar)
        tecla = SoNumeros(tecla)
        If tecla = 0 Then e.Handled = True

    End Sub

    Private Sub txt_descricao_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_descricao.LostFocus
        txt_descricao.Text = txt_descricao.Text.ToUpper()
    End Sub

    Private Sub txt_codigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_codigo.TextChanged

    End Sub

    ''' <summary>
    ''' Goes through every condicao_pagamento row and sets its nome column to one fixed text,
    ''' issuing one parameterised update per id_cp. The codigo column is left unchanged.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from condicao_pagamento", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            ' TB drives the loop while the updates run as separate commands on Conexao, so the
            ' open recordset is not edited directly.
            Do While Not TB.EOF
                vPesquisa0 = TB.Fields("id_cp").Value
                vPesquisa1 = "LOSANGO"
                sql = "update condicao_pagamento set nome = ? where id_cp = ?"
                Criar_Comando(sql, vPesquisa1, vPesquisa0).Execute()
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub txt_descricao_TextChanged(sender As Object, e As EventArgs) Handles txt_descricao.TextChanged

    End Sub

    Private Sub txt_excecao_TextChanged(sender As Object, e As EventArgs) Handles txt_excecao.TextChanged
        ' Forcing upper case here is what lets lowercase s or n pass the S/N check in
        ' Rotina_Salvar.
        txt_excecao.Text = txt_excecao.Text.ToUpper()

    End Sub
End Class
