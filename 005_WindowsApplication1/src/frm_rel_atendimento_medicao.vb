Public Class frm_rel_atendimento_medicao

    Private Sub bt_gerar_Click(sender As Object, e As EventArgs) Handles bt_gerar.Click
        ' Blank company fields widen to the full range 001–999.
        If TXT_EMPRESA_INICIAL.Text = "" Then
            TXT_EMPRESA_INICIAL.Text = "001"
        End If
        If TXT_EMPRESA_FINAL.Text = "" Then
            TXT_EMPRESA_FINAL.Text = "999"
        End If
        Rotina_Gerar()
    End Sub

    ''' <summary>
    ''' MdiParent is set before Show so the report view opens inside frm_menu. An open view is
    ''' disposed first (Close leaves Mono to bring this screen back over the new one), so a new one
    ''' loads the current filters.
    ''' </summary>
    Private Sub Rotina_Gerar()
        frm_rel_atendimento_medicao_mostra.Dispose()
        frm_rel_atendimento_medicao_mostra.MdiParent = frm_menu
        frm_rel_atendimento_medicao_mostra.Show()
    End Sub


    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fires from any field because the form sets KeyPreview.
    ''' </summary>
    Private Sub frm_rel_atendimento_medicao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            bt_gerar_Click(bt_gerar, EventArgs.Empty)
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Pads to three digits, e.g. "7" becomes "007"; longer codes stay unchanged. Blank stays blank
    ''' so generating can default it.
    ''' </summary>
    Private Sub TXT_EMPRESA_INICIAL_LostFocus(sender As Object, e As EventArgs) Handles TXT_EMPRESA_INICIAL.LostFocus
        If TXT_EMPRESA_INICIAL.Text <> "" Then
            TXT_EMPRESA_INICIAL.Text = TXT_EMPRESA_INICIAL.Text.PadLeft(3, "0")
        End If
    End Sub

    Private Sub TXT_EMPRESA_INICIAL_TextChanged(sender As Object, e As EventArgs) Handles TXT_EMPRESA_INICIAL.TextChanged

    End Sub

    Private Sub TXT_EMPRESA_FINAL_LostFocus(sender As Object, e As EventArgs) Handles TXT_EMPRESA_FINAL.LostFocus
        If TXT_EMPRESA_FINAL.Text <> "" Then
            TXT_EMPRESA_FINAL.Text = TXT_EMPRESA_FINAL.Text.PadLeft(3, "0")
        End If
    End Sub

    Private Sub TXT_EMPRESA_FINAL_TextChanged(sender As Object, e As EventArgs) Handles TXT_EMPRESA_FINAL.TextChanged

    End Sub
End Class
