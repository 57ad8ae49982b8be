''' <summary>
''' Lets the user pick a first and last architect name from two identical lists, filled from the
''' arquiteto table when the form loads. With both names chosen it opens the report window for that
''' range, from bt_gerar or F4. It also gathers the e-mail addresses of the architects in the range
''' into txt_email. Each query reuses the TB recordset on Conexao and closes it afterwards.
''' </summary>
Public Class frm_rel_arquiteto
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_gerar_Click(sender As Object, e As EventArgs) Handles bt_gerar.Click
        Call Rotina_Gerar()
    End Sub

    ''' <summary>
    ''' Enter is swallowed and replaced by a Tab keystroke, so pressing Enter moves focus to the
    ''' next control.
    ''' </summary>
    Private Sub frm_rel_arquiteto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Form-level key events reach these handlers from child controls only when KeyPreview is on.
    ''' </summary>
    Private Sub frm_rel_arquiteto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then

            Call Rotina_Gerar()

        ElseIf e.KeyCode = Keys.Escape Then

            Me.Close()

        End If
    End Sub
    Private Sub Rotina_Gerar()
        ' The start name is checked first, so with both empty only the start prompt appears and
        ' focus goes to cmb_arquiteto_inicial.
        If cmb_arquiteto_inicial.Text <> "" Then
            If cmb_arquiteto_final.Text <> "" Then
                ' A fresh report window runs its Load again and so takes the new name range. The open
                ' one is disposed, not closed: Close leaves Mono to bring this screen back over the new one.
                frm_rel_arquiteto_mostra.Dispose()
                frm_rel_arquiteto_mostra.MdiParent = frm_menu
                frm_rel_arquiteto_mostra.Show()
            Else
                MsgBox("Escolha uma opção de pesquisa para o Arquiteto Final.", MsgBoxStyle.Information, "Informação.")
                cmb_arquiteto_final.Focus()
            End If
        Else
            MsgBox("Escolha uma opção de pesquisa para o Arquiteto Inicial.", MsgBoxStyle.Information, "Informação.")
            cmb_arquiteto_inicial.Focus()
        End If
    End Sub

    Private Sub frm_rel_arquiteto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Carregar_Arquiteto()
    End Sub

    Private Sub Carregar_Arquiteto()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("select * from arquiteto " & _
                "order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' The leading blank entry is added only when some architect exists, so an empty table
        ' leaves both lists with no items.
        If TB.RecordCount > 0 Then

            cmb_arquiteto_inicial.Items.Add("")
            cmb_arquiteto_final.Items.Add("")

            Do While Not TB.EOF
                cmb_arquiteto_inicial.Items.Add(TB.Fields("nome").Value)
                cmb_arquiteto_final.Items.Add(TB.Fields("nome").Value)
                TB.MoveNext()
            Loop

        End If
        TB.Close()
    End Sub

    Private Sub bt_lista_email_Click(sender As Object, e As EventArgs) Handles bt_lista_email.Click
        Call Rotina_Email()
    End Sub

    ''' <summary>
    ''' Binds each value, in order, to the next ? placeholder as unnamed Unicode text. Nothing
    ''' becomes an empty string through the concatenation. The size is the text length but never
    ''' below 1, so the empty vPesquisa0 still gets size 1.
    ''' </summary>
    Private Function CriarComandoSql(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            Dim texto_valor As String = valor & ""
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(texto_valor), 1), texto_valor))
        Next
        Return cmd
    End Function

    Private Sub Rotina_Email()
        ' Acts as a toggle: when the box already holds addresses the click only clears it, and the
        ' next click rebuilds the list.
        If txt_email.Text <> "" Then

            Call Rotina_Limpar()

        Else
            vPesquisa0 = ""
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Both bounds are inclusive and compared as text by the database, and rows whose
            ' e_mail equals the empty vPesquisa0 are left out.
            TB.Open(CriarComandoSql("Select * from arquiteto" &
            " where nome >= ?" &
            " and nome <= ?" &
            " and e_mail <> ? ", cmb_arquiteto_inicial.Text, cmb_arquiteto_final.Text, vPesquisa0), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()

                Do While Not TB.EOF

                    If TB.Fields("e_mail").Value <> "" Then
                        ' Each address is prefixed with the separator, so the result starts with
                        ' one; for example, two matches A and B give ";A;B".
                        txt_email.Text = txt_email.Text & ";" & TB.Fields("e_mail").Value
                    End If

                    TB.MoveNext()
                Loop
            End If
            TB.Close()
        End If

    End Sub
    Private Sub Rotina_Limpar()
        txt_email.Text = ""
    End Sub
End Class
