''' <summary>
''' Lets the user pick a status in a combo box and fill two number boxes, then opens other forms
''' from here. F4 and the generate button both call Rotina_Gerar, so the status check applies to
''' either route. F5 and the quick-search button both show the summary search form, and Esc or the
''' exit button close this form. Each number box is zero-padded to six characters when it loses
''' focus.
''' </summary>
Public Class frm_rel_atendimento

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Works from any field because KeyPreview is on, so the form sees keys before the focused
    ''' control.
    ''' </summary>
    Private Sub frm_rel_atendimento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' e.Handled is not set, so the focused control still receives these keys. Any other key is
        ' ignored here.
        If e.KeyCode = Keys.F4 Then
            Rotina_Gerar()
        ElseIf e.KeyCode = Keys.F5 Then
            frm_pesq_resumo_atendimento.Show()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        Rotina_Gerar()
    End Sub

    Private Sub Rotina_Gerar()

        ' Only emptiness is tested, not whether the text matches an item in the combo's list.
        If cmb_status.Text <> "" Then
            ' No values are passed to the report form when it is shown.
            frm_rel_atendimento_mostra.Show()
        Else
            MsgBox("Escolha uma opção de pesquisa para o status.", vbInformation, "Informação.")
            cmb_status.Focus()
        End If

    End Sub

    Private Sub txt_atendimento_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_atendimento_inicial.LostFocus

        If txt_atendimento_inicial.Text <> "" Then
            ' Pads only shorter text: "42" becomes "000042", while seven or more characters stay
            ' as typed. Empty text stays empty.
            txt_atendimento_inicial.Text = txt_atendimento_inicial.Text.PadLeft(6, "0"c)
        End If

    End Sub

    Private Sub txt_atendimento_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_atendimento_final.LostFocus

        If txt_atendimento_final.Text <> "" Then
            ' Uses the same padding rule as the initial box, so "999" becomes "000999".
            txt_atendimento_final.Text = txt_atendimento_final.Text.PadLeft(6, "0"c)
        End If


    End Sub

    Private Sub txt_atendimento_inicial_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_atendimento_inicial.TextChanged

    End Sub

    Private Sub frm_rel_atendimento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub bt_pesquisa_rapida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisa_rapida.Click
        frm_pesq_resumo_atendimento.Show()
    End Sub
End Class
