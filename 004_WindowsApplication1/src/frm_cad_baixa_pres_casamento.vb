''' <summary>
''' Windows form whose only handler with a body closes the form when bt_sair is clicked.
''' </summary>
Public Class frm_cad_baixa_pres_casamento

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub frm_cad_baixa_pres_casamento_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        ' Close raises FormClosing, which a handler may cancel, and then FormClosed.
        Me.Close()
    End Sub
End Class
