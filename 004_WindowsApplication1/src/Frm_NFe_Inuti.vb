Public Class Frm_NFe_Inuti
    Dim NF As New SyroVo.NFe

    Private Sub BTN_NfeInut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_NfeInut.Click
        Dim resultado As String
        Dim ArrayStr As String()
        ' The year is the current one and the reason is fixed; only the number range comes from the screen.
        resultado = NF.NfeInutilizacao(Date.Today.Year, Txt_Nf1.Text, Txt_Nf2.Text, "teste de inutilização")
        Dim Retorno As String

        ArrayStr = resultado.Split("#"c)

        For Each Retorno In ArrayStr
            ' Txt_Retorno is never cleared, so each click appends its reply below earlier ones.
            Txt_Retorno.Text = Txt_Retorno.Text & Retorno & vbCrLf

        Next

    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
