''' <summary>
''' Lets the user pick a first and last supplier name from two drop-downs filled on load, then opens
''' the supplier report viewer for that range. Generation runs from the button or F4, and Escape or
''' the exit button closes the form. The viewer reads the combos' text directly when it loads.
''' </summary>
Public Class frm_rel_fornecedor


    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_rel_fornecedor_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub frm_rel_fornecedor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Marking Enter as handled keeps the character from reaching the control, and the sent Tab
        ' moves focus to the next control.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_fornecedor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carregar_Fornecedor()
    End Sub
    Private Sub Carregar_Fornecedor()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' A client-side cursor gives a reliable RecordCount, so an empty table skips the loop and
        ' leaves both lists empty.
        TB.Open("Select * from fornecedor order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                ' Each name goes into both lists so either bound can be any supplier; duplicate
                ' names are added as they come.
                cmb_fornecedor_inicial.Items.Add(TB.Fields("razao_social").Value)
                cmb_fornecedor_final.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        Rotina_Gerar()
    End Sub
    Private Sub Rotina_Gerar()
        ' Only non-empty text is checked, so a typed name need not match a list item.
        If cmb_fornecedor_inicial.Text <> "" Then
            If cmb_fornecedor_final.Text <> "" Then
                ' The viewer reads both combo texts in Load, which runs only on first show of the
                ' default instance, so an open viewer is closed to get a fresh one.
                frm_rel_fornecedor_mostra.Close()
                frm_rel_fornecedor_mostra.Show()
            Else
                MsgBox("Informe o fornecedor final.", MsgBoxStyle.Critical, "Erro.")
                cmb_fornecedor_final.Focus()
            End If
        Else
            MsgBox("Informe o fornecedor inicial.", MsgBoxStyle.Critical, "Erro")
            cmb_fornecedor_inicial.Focus()
        End If
    End Sub
End Class
