''' <summary>
''' Collects low and high bounds for three ranges (requisition, sale id and company id), each in a
''' pair of text boxes. Each typed bound is zero-padded when its box loses focus, and empty bounds
''' are filled with the widest values when the report is generated. Generating then opens
''' frm_rel_requisicao_compra_mostra1 inside frm_menu and closes this form.
''' </summary>
Public Class frm_rel_requisicao_compra
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A non-empty value is padded to 6 characters, e.g. "42" becomes "000042". Longer text is left
    ''' unchanged. An empty box is skipped so that Rotina_Gerar can apply its default bound.
    ''' </summary>
    Private Sub txt_requisicao_inicial_LostFocus(sender As Object, e As EventArgs) Handles txt_requisicao_inicial.LostFocus
        If txt_requisicao_inicial.Text <> "" Then
            txt_requisicao_inicial.Text = txt_requisicao_inicial.Text.PadLeft(6, "0")
        End If
    End Sub

    Private Sub txt_requisicao_inicial_TextChanged(sender As Object, e As EventArgs) Handles txt_requisicao_inicial.TextChanged

    End Sub

    Private Sub txt_requisicao_final_LostFocus(sender As Object, e As EventArgs) Handles txt_requisicao_final.LostFocus
        If txt_requisicao_final.Text <> "" Then
            txt_requisicao_final.Text = txt_requisicao_final.Text.PadLeft(6, "0")
        End If
    End Sub

    Private Sub txt_requisicao_final_TextChanged(sender As Object, e As EventArgs) Handles txt_requisicao_final.TextChanged

    End Sub

    ''' <summary>
    ''' Sale id bounds are padded to 9 characters, the same width as the defaults in Rotina_Gerar.
    ''' </summary>
    Private Sub txt_id_venda_inicial_LostFocus(sender As Object, e As EventArgs) Handles txt_id_venda_inicial.LostFocus
        If txt_id_venda_inicial.Text <> "" Then
            txt_id_venda_inicial.Text = txt_id_venda_inicial.Text.PadLeft(9, "0")
        End If
    End Sub

    Private Sub txt_id_venda_inicial_TextChanged(sender As Object, e As EventArgs) Handles txt_id_venda_inicial.TextChanged

    End Sub

    Private Sub txt_id_venda_final_LostFocus(sender As Object, e As EventArgs) Handles txt_id_venda_final.LostFocus
        If txt_id_venda_final.Text <> "" Then
            txt_id_venda_final.Text = txt_id_venda_final.Text.PadLeft(9, "0")
        End If
    End Sub

    Private Sub txt_id_venda_final_TextChanged(sender As Object, e As EventArgs) Handles txt_id_venda_final.TextChanged

    End Sub

    ''' <summary>
    ''' Company bounds are padded to 3 characters, e.g. "7" becomes "007".
    ''' </summary>
    Private Sub txt_id_empresa_inicial_LostFocus(sender As Object, e As EventArgs) Handles txt_id_empresa_inicial.LostFocus
        If txt_id_empresa_inicial.Text <> "" Then
            txt_id_empresa_inicial.Text = txt_id_empresa_inicial.Text.PadLeft(3, "0")
        End If
    End Sub

    Private Sub txt_id_empresa_inicial_TextChanged(sender As Object, e As EventArgs) Handles txt_id_empresa_inicial.TextChanged

    End Sub

    Private Sub txt_id_empresa_final_LostFocus(sender As Object, e As EventArgs) Handles txt_id_empresa_final.LostFocus
        If txt_id_empresa_final.Text <> "" Then
            txt_id_empresa_final.Text = txt_id_empresa_final.Text.PadLeft(3, "0")
        End If
    End Sub

    Private Sub txt_id_empresa_final_TextChanged(sender As Object, e As EventArgs) Handles txt_id_empresa_final.TextChanged

    End Sub

    ''' <summary>
    ''' Rotina_Gerar runs before Close because it reads and fills this form's text boxes and shows
    ''' the next form first.
    ''' </summary>
    Private Sub bt_gerar_Click(sender As Object, e As EventArgs) Handles bt_gerar.Click
        Call Rotina_Gerar()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Each empty low bound becomes all zeros and each empty high bound all nines, at the same
    ''' width as the padding. An untouched pair therefore spans the whole range, e.g. requisitions
    ''' "000000" to "999999".
    ''' </summary>
    Private Sub Rotina_Gerar()
        If txt_requisicao_inicial.Text = "" Then
            txt_requisicao_inicial.Text = "000000"
        End If
        If txt_requisicao_final.Text = "" Then
            txt_requisicao_final.Text = "999999"
        End If

        If txt_id_venda_inicial.Text = "" Then
            txt_id_venda_inicial.Text = "000000000"
        End If
        If txt_id_venda_final.Text = "" Then
            txt_id_venda_final.Text = "999999999"
        End If

        If txt_id_empresa_inicial.Text = "" Then
            txt_id_empresa_inicial.Text = "000"
        End If
        If txt_id_empresa_final.Text = "" Then
            txt_id_empresa_final.Text = "999"
        End If

        ' MdiParent is assigned before Show so the form opens as a child window of frm_menu.
        frm_rel_requisicao_compra_mostra1.MdiParent = frm_menu
        frm_rel_requisicao_compra_mostra1.Show()
    End Sub

End Class
