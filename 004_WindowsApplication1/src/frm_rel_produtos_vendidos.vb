''' <summary>
''' Lets the user pick a first and last product, by description, for a sold-products report, then
''' opens the report window. Load fills both combo boxes from the produto table sorted by
''' description, so the two lists match and follow the order the report uses to compare names. The
''' report form reads these combos and this form's date pickers through the default instance when it
''' loads.
''' </summary>
Public Class frm_rel_produtos_vendidos

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_rel_produtos_vendidos_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is made to act like Tab, moving focus to the next control; marking it handled
        ' keeps the key from reaching the focused control.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_produtos_vendidos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carregar_Produto()
    End Sub

    Private Sub Carregar_Produto()
        TB = New ADODB.Recordset()
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                cmb_produto_inicial.Items.Add(TB.Fields.Item("descricao").Value)
                cmb_produto_final.Items.Add(TB.Fields.Item("descricao").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        If cmb_produto_inicial.Text = "" Then
            MsgBox("Escolha o produto inicial.", MsgBoxStyle.Information, "Informação.")
            cmb_produto_inicial.Focus()
        ElseIf cmb_produto_final.Text = "" Then
            MsgBox("Escolha o produto final.", MsgBoxStyle.Information, "Informação.")
            cmb_produto_final.Focus()
        Else
            ' Closing first drops any report window already open, so Show builds a fresh one whose
            ' Load rebuilds the filter from the current choices.
            frm_rel_produtos_vendidos_mostra.Close()
            frm_rel_produtos_vendidos_mostra.Show()
        End If

    End Sub
End Class
