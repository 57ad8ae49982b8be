' Lets the user pick a checking account and open its balance report. Loading fills the combo with
' every id_conta, and leaving the combo copies the matching holder name into lbl_conta_corrente.
' The report form later reads that label to decide whether to filter. F4 or the generate button
' runs Rotina_Gerar, and Escape or the exit button closes the form.
Imports System.Data.SqlClient
Public Class frm_rel_saldo_conta_corrente
    Private Sub bt_sair_Click(sender As System.Object, e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_rel_saldo_conta_corrente_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' F4 and Escape repeat the generate and exit buttons so the form can be driven from the
        ' keyboard.
        If e.KeyCode = Keys.F4 Then
            Call Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub frm_rel_saldo_conta_corrente_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and sent on as a Tab keystroke, which moves focus on and so also
        ' fires the combo's LostFocus lookup.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub frm_rel_saldo_conta_corrente_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call Rotina_Limpar()
        Call Carregar_Conta_Corrente()
    End Sub
    Private Sub Rotina_Limpar()
        cmb_conta_corrente.Text = ""
        lbl_conta_corrente.Text = ""
    End Sub
    Private Sub Carregar_Conta_Corrente()
        TB = New ADODB.Recordset
        ' A client-side cursor is used so that RecordCount gives the real row count checked below.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from conta_corrente", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_conta_corrente.Items.Add(TB.Fields("id_conta").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub cmb_conta_corrente_LostFocus(sender As Object, e As System.EventArgs) Handles cmb_conta_corrente.LostFocus
        If cmb_conta_corrente.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Quotes and backslashes in the typed id are doubled before it goes between quotes, so
            ' O'Neil becomes 'O''Neil'.
            TB.Open("Select * from conta_corrente where id_conta = '" & Replace(Replace(cmb_conta_corrente.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                lbl_conta_corrente.Text = CStr(TB.Fields("nome_titular").Value)
            Else
                ' An unknown id leaves the label empty, which the report form treats as no account
                ' chosen.
                lbl_conta_corrente.Text = ""
            End If
            TB.Close()
        End If
    End Sub

    Private Sub bt_gerar_Click(sender As System.Object, e As System.EventArgs) Handles bt_gerar.Click
        Call Rotina_Gerar()
    End Sub
    Private Sub Rotina_Gerar()
        ' An empty combo clears the label so the report runs for all accounts.
        If cmb_conta_corrente.Text = "" Then lbl_conta_corrente.Text = ""
        ' Load, where the filter is set, runs only when a default instance is first shown, so any
        ' open one is released and a new one is shown.
        My.Forms.frm_rel_saldo_conta_corrente_mostra = Nothing
        My.Forms.frm_rel_saldo_conta_corrente_mostra.Show()
    End Sub
End Class
