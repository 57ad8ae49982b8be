' A form that runs operations through one NFe object: a service status check, cancellation, a
' registration lookup and invalidation of a number range. Each button handler checks its required
' text boxes, calls one NFe method and splits the reply string on '#'. Each piece is then written
' to txt_retorno as its own line. The two number boxes pad themselves to nine digits when they
' lose focus, before invalidation reads them.
Imports SyroVo

Public Class frm_cad_assistencia_nfe

    ''' <summary>
    ''' One instance is created with the form and reused by every handler, so all calls share
    ''' whatever state it keeps.
    ''' </summary>
    Dim NF As New NFe

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Dim retorno_str As String = NF.NfeStatusServico()
        ' Splitting on '#' turns a reply such as "a#b" into two entries, each shown below on its
        ' own line.
        Dim strArrRetorno() As String = retorno_str.Split(New Char() {"#"c})


        ' This is the only handler that clears the box first; the others append to what is already
        ' there.
        txt_retorno.Clear()

        For Each strLinha As String In strArrRetorno
            Me.txt_retorno.Text += strLinha + vbNewLine
        Next strLinha

    End Sub

    Private Sub bt_cancelar_nfe_Click(sender As Object, e As EventArgs) Handles bt_cancelar_nfe.Click
        Cancelar_NFe()
    End Sub

    Private Sub Cancelar_NFe()

        ' The checks run in the order chave, protocolo, motivo. The first empty box shows a
        ' message, takes focus and stops the method before any call is made.
        If txt_chave.Text = "" Then

            MsgBox("Chave não informada.", MsgBoxStyle.Information, "Informação.")
            Me.txt_chave.Focus()
            Exit Sub

        End If

        If txt_protocolo.Text = "" Then

            MsgBox("Protocolo não informado.", MsgBoxStyle.Information, "Informação.")
            Me.txt_protocolo.Focus()
            Exit Sub

        End If

        If txt_motivo.Text = "" Then

            MsgBox("Motivo não informado.", MsgBoxStyle.Information, "Informação.")
            Me.txt_motivo.Focus()
            Exit Sub

        End If


        Dim retorno_str As String = NF.NFeCancelamento(txt_chave.Text, txt_protocolo.Text, txt_motivo.Text)
        Dim strArrRetorno() As String = retorno_str.Split(New Char() {"#"c})

        For Each strLinha As String In strArrRetorno
            Me.txt_retorno.Text += strLinha + vbNewLine
        Next strLinha

    End Sub

    Private Sub bt_consulta_cadastro_Click(sender As Object, e As EventArgs) Handles bt_consulta_cadastro.Click

        ' The state and the document number are fixed literals rather than values read from the
        ' form.
        Dim retorno_str As String = NF.NfeConsultaCadastro("SP", "11.222.333.0001-81")

        Dim strArrRetorno() As String = retorno_str.Split(New Char() {"#"c})

        For Each strLinha As String In strArrRetorno
            Me.txt_retorno.Text += strLinha + vbNewLine
        Next strLinha

    End Sub

    Private Sub bt_inutilizar_Click(sender As Object, e As EventArgs) Handles bt_inutilizar.Click
        Inutilizar_NFe()
    End Sub

    Private Sub Inutilizar_NFe()

        If txt_Nf1.Text = "" Then
            MsgBox("Informe a nota fiscal inicial para inutilização.", MsgBoxStyle.Information, "Informação.")
            Me.txt_Nf1.Focus()
            Exit Sub
        End If

        If Txt_NF2.Text = "" Then
            MsgBox("Informe a nota fiscal final para inutilização.", MsgBoxStyle.Information, "Informação.")
            Me.Txt_NF2.Focus()
            Exit Sub
        End If

        ' This is the same motivo box that cancellation uses.
        If txt_motivo.Text = "" Then
            MsgBox("Informe o motivo da inutilização.", MsgBoxStyle.Information, "Informação.")
            Me.txt_motivo.Focus()
            Exit Sub
        End If


        ' The year comes from today's date. CInt turns padded text such as "000000123" into 123.
        ' Only emptiness was checked above, so text that is not a number makes CInt throw.
        Dim retorno As String = NF.NfeInutilizacao(Date.Today.Year, CInt(txt_Nf1.Text), CInt(Txt_NF2.Text), txt_motivo.Text)
        Dim strArrRetorno() As String = retorno.Split(New Char() {"#"c})


        For Each strLinha As String In strArrRetorno
            Me.txt_retorno.Text += strLinha + vbNewLine
        Next strLinha

    End Sub

    Private Sub txt_Nf1_LostFocus(sender As Object, e As EventArgs) Handles txt_Nf1.LostFocus
        ' Pads short numbers to nine digits with leading zeros, so "123" becomes "000000123";
        ' longer entries are left as typed, and an empty box stays empty.
        If txt_Nf1.Text <> "" Then txt_Nf1.Text = txt_Nf1.Text.PadLeft(9, "0"c)
    End Sub

    Private Sub Txt_NF2_LostFocus(sender As Object, e As EventArgs) Handles Txt_NF2.LostFocus
        ' This pads the same way as txt_Nf1, only for the final number.
        If Txt_NF2.Text <> "" Then Txt_NF2.Text = Txt_NF2.Text.PadLeft(9, "0"c)
    End Sub

End Class
