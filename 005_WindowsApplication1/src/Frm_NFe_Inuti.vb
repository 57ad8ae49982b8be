' Sends the current year, the two number boxes and a fixed reason text to NF.NfeInutilizacao, then
' shows each '#'-separated piece of the reply on its own line.
Imports SyroVo

Public Class Frm_NFe_Inuti
    Private NF As New SyroVo.NFe

    Private Sub BTN_NfeInut_Click(sender As Object, e As EventArgs) Handles BTN_NfeInut.Click
        Dim inutilizacao As String = NF.NfeInutilizacao(Date.Today.Year, Txt_Nf1.Text, Txt_Nf2.Text, "teste de inutilização")
        ' A reply such as "a#b" gives two lines, "a" and "b".
        Dim inutilizacao_Div() As String = inutilizacao.Split(New Char() {CChar("#")})
        For Each valor As String In inutilizacao_Div
            ' Output is appended rather than replaced, so replies from repeated clicks pile up in
            ' Txt_Retorno.
            Me.Txt_Retorno.Text &= valor & vbNewLine
        Next
    End Sub

    Private Sub bt_sair_Click(sender As System.Object, e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
