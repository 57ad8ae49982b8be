Imports System.Data.SqlClient

Public Class Frm_Nfe_Cancel
    Dim TALROLIO_NFE As New TalroLio.Alsalia_NFe
    Dim talrolio_xml As New TalroLio.Alsalia_XML
    Dim envios As New TalroLio.Alsalia_NFe
    Dim diretorio As String = System.Windows.Forms.Application.StartupPath 'diretorio de instalação do projeto
    Dim NF As New SyroVo.NFe

    Private Sub Btn_NfeCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_NfeCancel.Click

        envios.Ambiente = "1"
        ' The state sent is the first two characters of the access key, so the key must be typed
        ' before cancelling; an empty key gives an empty state.
        envios.Estado = Mid(Txt_Chave.Text, 1, 2)
        envios.LocalEnviado = "c:\Renvavo\nfe_saida\log\"
        envios.LocalEsquema = "c:\Renvavo\nfe_saida\esquema2\"
        envios.LocalRetorno = "c:\Renvavo\nfe_saida\log\"
        envios.LocalCancela = "c:\Renvavo\nfe_saida\log\"
        envios.Certificado = My.Settings.Certificado_Nome
        envios.CertificadoSelecionar()
        envios.NFeChave = Txt_Chave.Text
        envios.NFeProtocolo = Txt_Protocolo.Text
        envios.NFeJustifica = Txt_Motivo.Text
        envios.NFeSerie = "1"
        envios.CNPJ = txt_cnpj_cliente.Text
        ' The emission date sent is the current local time when the button is clicked, not a date
        ' read from the invoice.
        envios.NFeDtEmissao = Format(Date.Now, "dd/MM/yyyy HH:mm:ss")
        envios.Sequencia = "1"
        ' The status is cleared before NFeCancelar because envios lives as long as the form, so
        ' the check below sees only this call's result, not one left from an earlier click.
        envios.NFeStatus = ""
        envios.NFeCancelar()

        ' An empty invoice number, or a cancellation the service did not record (135, or 155 past
        ' the deadline), skips all three deletes.
        If txt_nr_nfe.Text <> "" And (envios.NFeStatus = "135" Or envios.NFeStatus = "155") Then
            ' Padding turns "123" into "000000123" so the delete keys use nine characters; the
            ' padded value is also written back to the text box.
            txt_nr_nfe.Text = txt_nr_nfe.Text.PadLeft(9, "0"c)
            ' An exception in any delete stops the later ones.
            ExecutarComParametro("delete from ct_rec where id_titulo = ?", txt_nr_nfe.Text)
            ExecutarComParametro("delete from nf_saida_a where numero_nf = ?", txt_nr_nfe.Text)
            ExecutarComParametro("delete from nf_saida_b where numero_nf = ?", txt_nr_nfe.Text)
        End If

    End Sub

    Private Sub ExecutarComParametro(ByVal sql As String, ByVal valor As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        ' The size is at least 1, so an empty value still gets a nonzero length.
        cmd.Parameters.Append(cmd.CreateParameter("valor", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(valor.Length, 1), valor))
        cmd.Execute()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

End Class
