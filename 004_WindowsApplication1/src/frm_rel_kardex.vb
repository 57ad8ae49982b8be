''' <summary>
''' Lets the user pick a product by description and opens the kardex report form for it. On load,
''' every product description is added to the combo box in alphabetical order. Leaving the combo
''' looks up the matching id_produto and puts it in the text box, which Rotina_Gerar requires before
''' opening the report. F4 and the generate button both run Rotina_Gerar, Escape and the exit button
''' close the form, and Enter moves focus as Tab does. Both queries reuse the shared TB recordset
''' and the Conexao connection.
''' </summary>
Public Class frm_rel_kardex

    Private Sub frm_rel_kardex_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub frm_rel_kardex_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            ' Handled keeps the Enter character from reaching the focused control, and the sent
            ' Tab moves focus on instead.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub Rotina_Gerar()
        If txt_id_produto.Text <> "" Then
            ' Closing before showing makes the report form load again, so it is built for the
            ' product now selected rather than an earlier one.
            frm_rel_kardex_mostra.Close()
            frm_rel_kardex_mostra.Show()
        Else
            MsgBox("Informe o produto a ser pesquisado.", MsgBoxStyle.Exclamation, "Erro.")
        End If
    End Sub
    Private Sub Carregar_Produto()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_produto.Items.Add(TB.Fields("descricao").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub frm_rel_kardex_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carregar_Produto()
    End Sub

    Private Sub cmb_produto_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_produto.LostFocus
        If cmb_produto.Text <> "" Then
            TB = New ADODB.Recordset

            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Backslashes and single quotes are doubled, so a description such as O'Neil is sent
            ' as 'O''Neil'.
            TB.Open("Select * FROM produto where descricao = '" & Replace(Replace(cmb_produto.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_id_produto.Text = TB.Fields("id_produto").Value
            Else
                ' A typed description that matches no product clears the id, so Rotina_Gerar will
                ' refuse to open the report.
                txt_id_produto.Text = ""
            End If
            TB.Close()
        End If
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        Rotina_Gerar() 
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
