''' <summary>
''' Collects the filters for a product-loss report: a start and end product chosen by description,
''' and a start and end sale id. On load, the fields are cleared and both combo boxes are filled
''' from the product table. Sale ids are left-padded to nine digits when their fields lose focus. F4
''' or the generate button runs Rotina_Gerar, which fills any blank filter with a full-range default
''' and then opens the report display form. Enter acts as Tab, and Escape closes the form.
''' </summary>
Public Class frm_rel_perca_produto

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_rel_perca_produto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Call Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_rel_perca_produto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_perca_produto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Limpar_Form()
        Call Carregar_Produto()
    End Sub

    Private Sub Carregar_Produto()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The blank first entry is added only when products exist, so Items(1) is the first
        ' description and the last item is the last description in sort order.
        If TB.RecordCount > 0 Then
            cmb_produto_inicial.Items.Add("")
            cmb_produto_final.Items.Add("")
            Do While TB.EOF = False
                cmb_produto_inicial.Items.Add(TB.Fields("descricao").Value)
                cmb_produto_final.Items.Add(TB.Fields("descricao").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub Limpar_Form()
        cmb_produto_inicial.Text = ""
        cmb_produto_final.Text = ""
        txt_id_venda_inicial.Text = ""
        txt_id_venda_final.Text = ""
    End Sub

    Private Sub txt_id_venda_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_venda_inicial.LostFocus
        If txt_id_venda_inicial.Text <> "" Then
            ' With padding, "123" becomes "000000123", matching the width of the nine-digit
            ' defaults; text already nine or more characters long is left unchanged.
            txt_id_venda_inicial.Text = txt_id_venda_inicial.Text.PadLeft(9, "0")
        End If
    End Sub

    Private Sub txt_id_venda_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_venda_final.LostFocus
        If txt_id_venda_final.Text <> "" Then
            txt_id_venda_final.Text = txt_id_venda_final.Text.PadLeft(9, "0")
        End If
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        Call Rotina_Gerar()
    End Sub

    Private Sub Rotina_Gerar()
        If cmb_produto_inicial.Text = "" Then
            ' Items(0) is the blank entry, so Items(1) is the first real description; with no
            ' products the fallback is "A".
            cmb_produto_inicial.Text = If(cmb_produto_inicial.Items.Count > 1, cmb_produto_inicial.Items(1).ToString(), "A")
        End If
        If cmb_produto_final.Text = "" Then
            ' The last item is the alphabetically last description; with no products the fallback
            ' is "ZZ".
            cmb_produto_final.Text = If(cmb_produto_final.Items.Count > 1, cmb_produto_final.Items(cmb_produto_final.Items.Count - 1).ToString(), "ZZ")
        End If
        If txt_id_venda_inicial.Text = "" Then
            txt_id_venda_inicial.Text = "000000000"
        End If
        If txt_id_venda_final.Text = "" Then
            txt_id_venda_final.Text = "999999999"
        End If
        ' Closing a visible report first makes Show open a fresh default instance instead of only
        ' reactivating the open one.
        If frm_rel_perca_produto_mostra.Visible Then
            frm_rel_perca_produto_mostra.Close()
        End If
        frm_rel_perca_produto_mostra.Show()
    End Sub

End Class
