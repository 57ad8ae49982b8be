''' <summary>
''' Lets the user pick a starting and an ending name from the usuario table and then opens the
''' report form, which filters by that range. F4 and the generate button run the same check; Escape
''' and the exit button close the form. TB and Conexao are shared from outside this class.
''' </summary>
Public Class frm_rel_observacao_usuario

    Private Sub frm_rel_observacao_usuario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            rotina_gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_rel_observacao_usuario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Carregar_Usuario()
    End Sub

    ''' <summary>
    ''' Both boxes get the same list: a blank first entry, then every name in alphabetical order. An
    ''' empty table adds nothing, not even the blank. The shared TB is closed again before
    ''' returning.
    ''' </summary>
    Private Sub Carregar_Usuario()
        TB = New ADODB.Recordset
        ' With a client-side cursor, RecordCount below gives the real row count rather than -1.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            cmb_usuario_inicial.Items.Add("")
            cmb_usuario_final.Items.Add("")
            Do While Not TB.EOF
                cmb_usuario_inicial.Items.Add(TB.Fields!nome.Value)
                cmb_usuario_final.Items.Add(TB.Fields!nome.Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        rotina_gerar()
    End Sub

    Private Sub rotina_gerar()
        ' Text is checked rather than the selection, so a typed name is accepted, and the blank
        ' list entry counts as missing.
        If cmb_usuario_inicial.Text = "" Then
            MsgBox("Informe um usuário inicial.", vbInformation, "Informação")
        ElseIf cmb_usuario_final.Text = "" Then
            MsgBox("Informe um usuário final.", vbInformation, "Informação")
        Else
            ' The report form reads both box texts from this form when it loads.
            ' An instance that is already open is closed first, so a new one loads the current choice.
            frm_rel_observacao_usuario_mostra.Close()
            frm_rel_observacao_usuario_mostra.Show()
        End If
    End Sub

End Class
