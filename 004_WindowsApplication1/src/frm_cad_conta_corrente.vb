''' <summary>
''' Maintains current-account rows in the conta_corrente table through a form. On load it fills the
''' account and bank combo boxes and clears the fields, and leaving the account number combo pulls a
''' stored row into the controls. Leaving the bank description looks up its id, and leaving the
''' balance or limit fields reformats them and recomputes their sum. Saving checks the required
''' fields, then inserts or updates depending on whether the account exists, and both save and
''' delete end by reloading the account list and clearing the form. Every query opens a new
''' recordset into the same variable and closes it before returning, so
''' Atualizar_Form_Conta_Corrente works only while its caller holds that recordset open on a row.
''' </summary>
Public Class frm_cad_conta_corrente

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Close()
    End Sub
    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub
    ''' <summary>
    ''' Resets the numeric fields to "0,00" rather than blank so that Somar_Com_Limite always has a
    ''' number to convert; the movement date is left as it is and only receives focus.
    ''' </summary>
    Private Sub Rotina_Limpar()
        cmb_id_conta.Text = ""
        txt_nome_titular.Text = ""
        txt_id_banco.Text = ""
        cmb_descricao_banco.Text = ""
        txt_saldo.Text = "0,00"
        txt_limite.Text = "0,00"
        txt_saldo_mais_limite.Text = "0,00"
        dt_data_movimento.Focus()
    End Sub
    ''' <summary>
    ''' Doubles backslashes and single quotes so that a value can sit inside a single-quoted SQL
    ''' literal, e.g. O'Neil becomes O''Neil; every query in this form builds its strings through
    ''' it.
    ''' </summary>
    Private Function Texto_Sql(ByVal Valor As String) As String
        Return Replace(Replace(Valor, "\", "\\"), "'", "''")
    End Function
    Private Sub Carregar_Conta_Corrente()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from conta_corrente", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The list is cleared even when the table is empty, and the leading blank item is added
        ' only when at least one account exists.
        cmb_id_conta.Items.Clear()
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_id_conta.Items.Add("")
            Do While TB.EOF = False
                cmb_id_conta.Items.Add(TB.Fields("id_conta").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    Private Sub Carregar_Banco()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from banco order by descricao_banco", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Unlike Carregar_Conta_Corrente, this list is cleared only when at least one bank row
        ' comes back, so with an empty table any earlier items stay.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_descricao_banco.Items.Clear()
            cmb_descricao_banco.Items.Add("")
            Do While TB.EOF = False
                cmb_descricao_banco.Items.Add(TB.Fields("descricao_banco").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    Private Sub frm_cad_conta_corrente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Shortcut keys mirror the buttons: F2 saves, F3 deletes, F5 clears and Escape closes.
        If e.KeyCode = Keys.F2 Then
            '#salvanco de dados
            Salvar_BD()
        ElseIf e.KeyCode = Keys.F3 Then
            '#excluir lançamento
            Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F5 Then
            '#deixar limpo.tudo
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            '#sair da tela
            Me.Close()
        End If
    End Sub
    Private Sub frm_cad_conta_corrente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and replaced by a Tab, so pressing Enter moves focus to the next
        ' control instead of acting on the current one.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub frm_cad_conta_corrente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carregar_Conta_Corrente()
        Carregar_Banco()
        Rotina_Limpar()

    End Sub
    Private Sub cmb_descricao_banco_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_descricao_banco.LostFocus
        ' An empty description skips the lookup and leaves any earlier bank id in place.
        If cmb_descricao_banco.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Matches the description exactly; the id written here is what Salvar_BD checks before
            ' saving.
            TB.Open("Select * from banco where descricao_banco = '" & Texto_Sql(cmb_descricao_banco.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_id_banco.Text = TB.Fields("id_banco").Value
            Else
                ' Clearing the id on a miss means a save can't go through until a known bank is
                ' chosen.
                txt_id_banco.Text = ""
                MsgBox("Pesquisa não encontrada.", MsgBoxStyle.Information, "Informação.")
                cmb_descricao_banco.Focus()
            End If
            TB.Close()
        End If
    End Sub
    Private Sub cmb_descricao_banco_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_descricao_banco.SelectedIndexChanged


    End Sub
    Private Sub txt_saldo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_saldo.KeyPress
        Dim Asc_ As Short

        Asc_ = Asc(e.KeyChar)
        Asc_ = SoNumeros(Asc_)
        ' A zero from SoNumeros means the key is rejected, so the character never reaches the box.
        If Asc_ = 0 Then e.Handled = True
    End Sub
    Private Sub txt_limite_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_limite.KeyPress
        Dim Asc_ As Short

        Asc_ = Asc(e.KeyChar)
        Asc_ = SoNumeros(Asc_)
        If Asc_ = 0 Then e.Handled = True
    End Sub
    Private Sub txt_saldo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_saldo.LostFocus
        Dim Saldo As Double
        If txt_saldo.Text <> "" Then
            ' The text is converted to Double implicitly, using the current culture, before it is
            ' reformatted to two decimals.
            Saldo = txt_saldo.Text
            txt_saldo.Text = Saldo.ToString("#0.00")
        Else
            txt_saldo.Text = "0,00"
        End If
        Somar_Com_Limite()
    End Sub
    Private Sub txt_saldo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_saldo.TextChanged

    End Sub
    Private Sub txt_limite_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_limite.LostFocus
        Dim Limite As Double
        If txt_limite.Text <> "" Then
            Limite = txt_limite.Text
            txt_limite.Text = Limite.ToString("#0.00")
        Else
            txt_limite.Text = "0,00"
        End If
        Somar_Com_Limite()
    End Sub
    Private Sub Somar_Com_Limite()
        ' Both boxes hold a number at this point because the LostFocus handlers and Rotina_Limpar
        ' never leave them empty; e.g. 100,00 and 50,50 give 150,50 when the comma is the decimal
        ' separator.
        txt_saldo_mais_limite.Text = Format((CDbl(txt_saldo.Text) + CDbl(txt_limite.Text)), "####0.00")
    End Sub
    Private Sub cmb_id_conta_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_id_conta.LostFocus
        If cmb_id_conta.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from conta_corrente where id_conta = '" & Texto_Sql(cmb_id_conta.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' When no row matches, the fields keep what the user typed, which lets Salvar_BD
            ' insert the number as a new account.
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Atualizar_Form_Conta_Corrente()
            End If
            TB.Close()
        End If
    End Sub
    ''' <summary>
    ''' Reads from whichever recordset is open at the time of the call, so it must run before the
    ''' caller closes it.
    ''' </summary>
    Private Sub Atualizar_Form_Conta_Corrente()
        cmb_id_conta.Text = TB.Fields("id_conta").Value
        txt_nome_titular.Text = TB.Fields("nome_titular").Value
        txt_id_banco.Text = TB.Fields("id_banco").Value
        cmb_descricao_banco.Text = TB.Fields("descricao_banco").Value
        txt_saldo.Text = Format(TB.Fields("saldo").Value, "###0.00")
        txt_limite.Text = Format(TB.Fields("limite").Value, "###0.00")

        Somar_Com_Limite()
    End Sub
    Private Sub Salvar_BD()
        Dim Saldo As Double
        Dim Limite As Double
        Dim id_conta As String
        Dim nome_titular As String
        Dim id_banco As String
        Dim descricao_banco As String

        '#bloco de crica
        '#bloco de crica
        If cmb_id_conta.Text = "" Then
            MsgBox("Informe o numero da conta corrente.", MsgBoxStyle.Information, "Informação.")
            cmb_id_conta.Focus()
            Exit Sub
        ElseIf txt_nome_titular.Text = "" Then
            MsgBox("Informe o nome do titular.", MsgBoxStyle.Information, "Informação.")
            txt_nome_titular.Focus()
            Exit Sub
        ElseIf txt_id_banco.Text = "" Then
            MsgBox("Informe o banco.", MsgBoxStyle.Information, "Informação")
            cmb_descricao_banco.Focus()
            Exit Sub
        End If
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' This lookup only decides between insert and update; its fields are not read.
        TB.Open("Select * from conta_corrente where id_conta = '" & Texto_Sql(cmb_id_conta.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount = 0 Then
            sql = "insert into " & _
            "conta_corrente (id_conta,nome_titular,id_banco,descricao_banco,saldo,data_movimento,limite) values ('" & Texto_Sql(cmb_id_conta.Text) & "', '" & Texto_Sql(txt_nome_titular.Text) & "','" & Texto_Sql(txt_id_banco.Text) & "','" & Texto_Sql(cmb_descricao_banco.Text) & "','" & Texto_Sql(Replace(txt_saldo.Text, ",", ".")) & "', '" & Format(dt_data_movimento.Value, "yyyy-MM-dd") & "','" & Texto_Sql(Replace(txt_limite.Text, ",", ".")) & "')"
            Conexao.Execute(sql)
        Else
            ' The update leaves data_movimento alone, so the date is written only when the account
            ' is first inserted.
            sql = "update conta_corrente set nome_titular = '" & Texto_Sql(txt_nome_titular.Text) & "', id_banco = '" & Texto_Sql(txt_id_banco.Text) & "', limite = '" & Texto_Sql(Replace(txt_limite.Text, ",", ".")) & "', saldo = '" & Texto_Sql(Replace(txt_saldo.Text, ",", ".")) & "',   descricao_banco = '" & Texto_Sql(cmb_descricao_banco.Text) & "' where id_conta = '" & Texto_Sql(cmb_id_conta.Text) & "'"
            Conexao.Execute(sql)
        End If
        TB.Close()
        ' The account list is reloaded so that a newly inserted number shows up in the combo.
        Carregar_Conta_Corrente()
        Rotina_Limpar()

    End Sub
    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Rotina_Excluir()
    End Sub
    Private Sub Rotina_Excluir()
        If cmb_id_conta.Text <> "" Then
            ' The row is deleted as soon as an account number is present, with no confirmation
            ' prompt.
            Conexao.Execute("delete from conta_corrente where id_conta = '" & Texto_Sql(cmb_id_conta.Text) & "'")
            Carregar_Conta_Corrente()
            Rotina_Limpar()
        Else
            MsgBox("Informe qual conta será excluída.", MsgBoxStyle.Information, "Informação.")
            cmb_id_conta.Focus()
            Exit Sub
        End If
    End Sub
    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Salvar_BD()
    End Sub
End Class
