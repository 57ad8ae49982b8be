''' <summary>
''' Opens the report display form from the Generate button or F4, and closes this form from the Exit
''' button or Escape.
''' </summary>
Public Class frm_rel_atendimento_medicao

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        Rotina_Gerar()
    End Sub
    Private Sub Rotina_Gerar()
        ' Closing the default instance first makes the next Show open a fresh form, so the report
        ' is rebuilt rather than an old window being reused.
        frm_rel_atendimento_medicao_mostra.Close()
        frm_rel_atendimento_medicao_mostra.Show()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_rel_atendimento_medicao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F4 Then
            Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub
End Class
