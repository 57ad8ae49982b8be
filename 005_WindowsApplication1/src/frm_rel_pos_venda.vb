''' <summary>
''' A report filter form lets the user pick a sale-id range, a company range and a client range,
''' with both client combo boxes filled at load from the cliente table ordered by razao_social. The
''' button or F4 runs Rotina_Gerar, and Escape or the exit button closes the form. Rotina_Gerar
''' fills blank range boxes with the widest values and zero-pads every box. It opens
''' frm_rel_pos_venda_mostra inside frm_menu only when both client boxes have text.
''' </summary>
Public Class frm_rel_pos_venda
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_gerar_Click(sender As Object, e As EventArgs) Handles bt_gerar.Click
        Call Rotina_Gerar()
    End Sub

    Private Sub frm_rel_pos_venda_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Call Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_rel_pos_venda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Carregar_Cliente()

    End Sub
    Private Sub Carregar_Cliente()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount a real count, so the empty-table check works.
        ' Closing at the end frees TB to be opened again.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                ' Both combos get the same list in the same order, so either end of the range can
                ' be any client.
                cmb_cliente_inicial.Items.Add(TB.Fields!razao_social.Value())
                cmb_cliente_final.Items.Add(TB.Fields!razao_social.Value())
                TB.MoveNext()
            Loop
        End If

        TB.Close()

    End Sub

    Private Sub Rotina_Gerar()
        ' Blank boxes become the full range, so an empty id range becomes 000000000 to 999999999.
        If txt_id_venda_inicial.Text = "" Then
            txt_id_venda_inicial.Text = "000000000"
        End If
        If txt_id_venda_final.Text = "" Then
            txt_id_venda_final.Text = "999999999"
        End If
        If txt_empresa_inicial.Text = "" Then
            txt_empresa_inicial.Text = "000"
        End If
        If txt_empresa_final.Text = "" Then
            txt_empresa_final.Text = "999"
        End If
        ' Padded here too, for a box that never lost focus before F4.
        txt_id_venda_inicial.Text = txt_id_venda_inicial.Text.PadLeft(9, "0")
        txt_id_venda_final.Text = txt_id_venda_final.Text.PadLeft(9, "0")
        txt_empresa_inicial.Text = txt_empresa_inicial.Text.PadLeft(3, "0")
        txt_empresa_final.Text = txt_empresa_final.Text.PadLeft(3, "0")
        ' Padding runs before this check, so the boxes are normalised even when a client is
        ' missing.
        If cmb_cliente_inicial.Text <> "" Then
            If cmb_cliente_final.Text <> "" Then
                ' Disposing the default instance makes the next access build a fresh form, so each
                ' run reopens the report.
                frm_rel_pos_venda_mostra.Dispose()
                frm_rel_pos_venda_mostra.MdiParent = frm_menu
                frm_rel_pos_venda_mostra.Show()
            Else
                MsgBox("Informe o cliente final.", MsgBoxStyle.Information, "Informação.")
                cmb_cliente_final.Focus()
            End If
        Else
            MsgBox("Informe o cliente inicial.", MsgBoxStyle.Information, "Informação.")
            cmb_cliente_inicial.Focus()
        End If
    End Sub

    Private Sub txt_id_venda_inicial_LostFocus(sender As Object, e As EventArgs) Handles txt_id_venda_inicial.LostFocus
        On Error Resume Next
        ' PadLeft only widens, so "42" becomes "000000042" while a longer entry stays unchanged.
        txt_id_venda_inicial.Text = txt_id_venda_inicial.Text.PadLeft(9, "0")
    End Sub

    Private Sub txt_id_venda_final_LostFocus(sender As Object, e As EventArgs) Handles txt_id_venda_final.LostFocus
        On Error Resume Next
        txt_id_venda_final.Text = txt_id_venda_final.Text.PadLeft(9, "0")
    End Sub

    Private Sub txt_empresa_inicial_LostFocus(sender As Object, e As EventArgs) Handles txt_empresa_inicial.LostFocus
        On Error Resume Next
        txt_empresa_inicial.Text = txt_empresa_inicial.Text.PadLeft(3, "0")
    End Sub

    Private Sub txt_empresa_final_LostFocus(sender As Object, e As EventArgs) Handles txt_empresa_final.LostFocus
        On Error Resume Next
        txt_empresa_final.Text = txt_empresa_final.Text.PadLeft(3, "0")
    End Sub
End Class
