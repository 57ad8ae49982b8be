''' <summary>
''' Windows form that sends NF-e requests through one shared SyroVo.NFe object and shows the
''' replies. The requests are a service status check, a cancellation, a registry query and a
''' number-range request. Each button handler calls one NF method, passing literals or text box
''' values. It splits the returned string on "#" and writes each piece on its own line in
''' txt_retorno. The cancellation and range handlers first check that the needed boxes are filled.
''' The LostFocus handlers zero-pad the two note numbers before they are sent.
''' </summary>
Public Class frm_cad_assistencia_nfe

    ''' <summary>
    ''' Created with the form and reused by every handler, so all calls go through the same object
    ''' for the form's lifetime.
    ''' </summary>
    Dim NF As New SyroVo.NFe

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim Ret As String
        Dim Dado() As String

        'Verificar o status do serviço
        Ret = NF.NfeStatusServico
        ' Each piece gets its own line, followed by a line break even after the last one. For
        ' example, "100#ok" becomes "100", then "ok", then an empty line.
        Dado = Ret.Split("#")
        ' Only this handler clears the box first, so a status check replaces the earlier output.
        txt_retorno.Clear()
        For Each item As String In Dado
            txt_retorno.Text = txt_retorno.Text & item & vbCrLf

        Next

    End Sub

    Private Sub bt_cancelar_nfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_cancelar_nfe.Click
        'Cancelar uma NF-e
        Cancelar_NFe()
    End Sub

    Private Sub Cancelar_NFe()


        Dim Ret As String
        Dim Dado() As String
        Dim chave As String
        Dim prot_canc As String
        Dim motiv As String

        chave = txt_chave.Text
        prot_canc = txt_protocolo.Text
        motiv = txt_motivo.Text

        ' Fields are checked in the order key, protocol, reason. The first empty one shows a
        ' message, gets focus and ends the method, so NFeCancelamento runs only when all three are
        ' filled. Text made only of spaces passes.
        If txt_chave.Text = "" Then
            MsgBox("Chave não informada.", MsgBoxStyle.Information, "Informação.")
            txt_chave.Focus()
            Exit Sub
        ElseIf txt_protocolo.Text = "" Then
            MsgBox("Protocolo não informado.", MsgBoxStyle.Information, "Informação.")
            txt_protocolo.Focus()
            Exit Sub
        End If

        If txt_motivo.Text = "" Then
            MsgBox("Motivo não informado.", MsgBoxStyle.Information, "Informação.")
            txt_motivo.Focus()
            Exit Sub
        End If

        Ret = NF.NFeCancelamento(chave, prot_canc, motiv)
        Dado = Ret.Split("#")

        ' The box is not cleared here, so this reply is added below any earlier output.
        For Each item As String In Dado
            txt_retorno.Text = txt_retorno.Text & item & vbCrLf
        Next


    End Sub

    Private Sub bt_consulta_cadastro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_consulta_cadastro.Click

        Dim Ret As String
        Dim Dado() As String
        Dim uf As String
        Dim cnpj As String
        ' The state and CNPJ are fixed literals, so no text box affects this query.
        uf = "SP"
        cnpj = "11.222.333.0001-44"
        Ret = NF.NfeConsultaCadastro(uf, cnpj)
        Dado = Ret.Split("#")
        For Each item As String In Dado
            txt_retorno.Text = txt_retorno.Text & item & vbCrLf
        Next


    End Sub

    Private Sub bt_inutilizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_inutilizar.Click
        'Inutilizar 
        Inutilizar_NFe()
    End Sub
    Private Sub Inutilizar_NFe()

        Dim Ret As String
        Dim Dado() As String
        Dim motivo As String

        motivo = txt_motivo.Text

        If txt_Nf1.Text = "" Then
            MsgBox("Informe a nota fiscal inicial para inutilização.", MsgBoxStyle.Information, "Informação.")
            txt_Nf1.Focus()
            Exit Sub
        ElseIf Txt_NF2.Text = "" Then
            MsgBox("Informe a nota fiscal final para inutilização.", MsgBoxStyle.Information, "Informação.")
            Txt_NF2.Focus()
            Exit Sub
        ElseIf txt_motivo.Text = "" Then
            MsgBox("Informe o motivo da inutilização.", MsgBoxStyle.Information, "Informação.")
            txt_motivo.Focus()
            Exit Sub
        End If

        ' The year comes from the local clock. The two numbers are sent as text, already padded by
        ' the LostFocus handlers if the user left each box.
        Ret = NF.NfeInutilizacao(Date.Today.Year, txt_Nf1.Text, Txt_NF2.Text, txt_motivo.Text)

        Dado = Ret.Split("#")

        For Each item As String In Dado
            txt_retorno.Text = txt_retorno.Text & item & vbCrLf
        Next


    End Sub

    Private Sub txt_Nf1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Nf1.LostFocus
        ' Pads the start number to nine digits, e.g. "123" becomes "000000123"; longer text is
        ' left as is. An empty box stays empty, so the empty check in Inutilizar_NFe still
        ' catches it.
        If txt_Nf1.Text <> "" Then txt_Nf1.Text = txt_Nf1.Text.PadLeft(9, "0")
    End Sub

    Private Sub Txt_NF2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_NF2.LostFocus
        ' Uses the same nine-digit padding as the start-number box.
        If Txt_NF2.Text <> "" Then Txt_NF2.Text = Txt_NF2.Text.PadLeft(9, "0")
    End Sub
End Class
