''' <summary>
''' Collects the filters for a sold-products report and then opens the report form, which reads this
''' form's controls directly when it loads. The filters are a date range, a product description
''' range and a company code range. On Load both product combos are filled from the produto table,
''' so each end of the range is picked from the same list ordered by description. An Enter key press
''' is turned into Tab to move between fields. Company codes are zero-padded when focus leaves their
''' boxes.
''' </summary>
Public Class frm_rel_produtos_vendidos

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub


    Private Sub frm_rel_produtos_vendidos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            ' Marking the key handled before sending Tab stops the Enter from also reaching the
            ' focused control.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub


    Private Sub frm_rel_produtos_vendidos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Carregar_Produto()
    End Sub


    Private Sub Carregar_Produto()

        TB = New ADODB.Recordset
        ' TB and Conexao are shared objects defined elsewhere; the client-side cursor lets
        ' RecordCount give a real count instead of -1.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


        ' With no products the loop is skipped and both combos stay without items.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While TB.EOF = False
                cmb_produto_inicial.Items.Add(TB.Fields("descricao").Value)
                cmb_produto_final.Items.Add(TB.Fields("descricao").Value)

                TB.MoveNext()
            Loop

        End If

        TB.Close()

    End Sub

    Private Sub bt_gerar_Click(sender As Object, e As EventArgs) Handles bt_gerar.Click


        ' Both ends of the product range are required, because the report filter compares against
        ' each text.
        If cmb_produto_inicial.Text = "" Then
            MsgBox("Escolha o produto inicial.", MsgBoxStyle.Information, "Informação.")
            cmb_produto_inicial.Focus()
            Exit Sub
        End If

        If cmb_produto_final.Text = "" Then
            MsgBox("Escolha o produto final.", MsgBoxStyle.Information, "Informação.")
            cmb_produto_final.Focus()
            Exit Sub
        End If

        ' The report form reads this form's fields on Load, so keep this form open. An open
        ' report form is disposed first, so a new one loads the current choice.
        frm_rel_produtos_vendidos_mostra.Dispose()
        frm_rel_produtos_vendidos_mostra.MdiParent = frm_menu
        frm_rel_produtos_vendidos_mostra.Show()

    End Sub

    Private Sub TXT_EMPRESA_INICIAL_LostFocus(sender As Object, e As EventArgs) Handles TXT_EMPRESA_INICIAL.LostFocus
        If TXT_EMPRESA_INICIAL.Text <> "" Then
            ' For example "7" becomes "007", while "1234" stays as it is because PadLeft never
            ' truncates; the report compares company ids as text, so padding keeps "007" before
            ' "010".
            TXT_EMPRESA_INICIAL.Text = TXT_EMPRESA_INICIAL.Text.PadLeft(3, "0")
        End If
    End Sub

    Private Sub TXT_EMPRESA_FINAL_LostFocus(sender As Object, e As EventArgs) Handles TXT_EMPRESA_FINAL.LostFocus
        If TXT_EMPRESA_FINAL.Text <> "" Then
            TXT_EMPRESA_FINAL.Text = TXT_EMPRESA_FINAL.Text.PadLeft(3, "0")
        End If
    End Sub

End Class
