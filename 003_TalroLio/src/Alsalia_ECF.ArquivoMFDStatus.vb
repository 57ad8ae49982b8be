' Routes fiscal-printer operations to the vendor library chosen by the Impressora string:
' producing an MFD file or its mirror for a date range or a counter range, and reporting whether a
' coupon, a management report or a linked voucher is open. Every method keeps the latest library
' result in the shared iRetorno field, and passes failures to RetornoErro or RetornoDaruma.
' Generated files are written to or renamed into Retorno.TXT under the folder from
' Registro("Local", , "PAF"). The BEMATECH and ELGIN paths first download to an intermediate .MFD
' file and then convert it. Any branch that makes no call leaves the Boolean result at False.
Imports System.IO
Partial Public Class Alsalia_ECF
    Inherits Alsalia_Funcao

#Region "ECF"

#Region "Arquivo MFD e Espelho MFD"
    ''' <summary>
    ''' Returns True only after the vendor reports 1 for every step of its chain. The DARUMA, EPSON,
    ''' DATAREGIS and SWEDA branches make no call and return False.
    ''' </summary>
    Public Function Ver_ArquivoMFD(ByVal Inicio As String, ByVal Final As String, Optional ByVal PorData As Boolean = True, Optional ByVal ChavePublica As String = "", Optional ByVal ChavePrivada As String = "") As Boolean Implements TalroLioECF.Ver_ArquivoMFD
        Ver_ArquivoMFD = False
        If Impressora = "DARUMA" Then

        ElseIf Impressora = "DARUMA32" Then
            ' The AtoCotepe path is set to the same PAF folder that is searched for
            ' ATOCOTEPE_DARUMA.TXT after generation, so these registry writes must come before the
            ' generate call.
            iRetorno = MdlDaruma.Daruma_Registry_AlterarRegistry("AtoCotepe", "Path", Registro("Local", , "PAF"))
            iRetorno = MdlDaruma.Daruma_Registry_AlterarRegistry("AtoCotepe", "Beep", "1")
            iRetorno = MdlDaruma.Daruma_Registry_Path(Registro("Local", , "PAF"))
            ' PorData picks between the date-range call and the COO-range call. Both bounds are
            ' passed through SoNumero in either mode.
            If PorData = True Then
                iRetorno = MdlDaruma.Daruma_FIMFD_GerarAtoCotepePafData(SoNumero(Inicio), SoNumero(Final))
            Else
                iRetorno = MdlDaruma.Daruma_FIMFD_GerarAtoCotepePafCOO(SoNumero(Inicio), SoNumero(Final))
            End If
            ' A result of 1 is success. A result of 0 and the listed negative codes each show a
            ' fixed message. Any other code goes to RetornoErro.
            If iRetorno = 0 Then
                MsgBox("Erro de comunicação, não foi possível enviar o método.", MsgBoxStyle.Critical, "TalroLio")
            ElseIf iRetorno = 1 Then
                Ver_ArquivoMFD = True
                ' The method returns True even when the expected file is missing. An old
                ' Retorno.TXT is deleted first because Rename raises an error when the target name
                ' already exists.
                If Existe(Registro("Local", , "PAF") + "ATOCOTEPE_DARUMA.TXT") Then
                    If Existe(Registro("Local", , "PAF") + "Retorno.TXT") Then File.Delete(Registro("Local", , "PAF") + "Retorno.TXT")
                    Rename(Registro("Local", , "PAF") + "ATOCOTEPE_DARUMA.TXT", Registro("Local", , "PAF") + "Retorno.TXT")
                End If
            ElseIf iRetorno = -2 Then
                MsgBox("Parâmetro Inválido. Ex.: Data Inicial maior que Data Final.", MsgBoxStyle.Critical, "TalroLio")
            ElseIf iRetorno = -100 Then
                MsgBox("Arquivo .MFD Corrompido.", MsgBoxStyle.Critical, "TalroLio")
            ElseIf iRetorno = -110 Then
                MsgBox("Período sem movimento.", MsgBoxStyle.Critical, "TalroLio")
            ElseIf iRetorno = -109 Then
                MsgBox("Data final é maior que a data do movimento da última Redução Z emitida.", MsgBoxStyle.Critical, "TalroLio")
            ElseIf iRetorno = -108 Then
                MsgBox("Data inicial e data final é menor que o 1º documento emitido.", MsgBoxStyle.Critical, "TalroLio")
            Else
                RetornoErro()
            End If
        ElseIf Impressora = "BEMATECH" Then
            ' The value returned by this call is overwritten by the download call and is never
            ' checked.
            iRetorno = Bematech_FI_HabilitaDesabilitaRetornoEstendidoMFD("1")
            If PorData = True Then
                ' The download goes to a fixed path on C:. The conversion reads that same file, so
                ' both paths must change together.
                iRetorno = Bematech_FI_DownloadMFD("C:\DOWNLOAD.MFD", "1", LpNumero(Inicio), LpNumero(Final), "1")
                If iRetorno = 1 Then
                    iRetorno = BemaGeraRegistrosTipoE("C:\DOWNLOAD.MFD", Registro("Local", , "PAF") + "Retorno.TXT", LpNumero(Inicio), LpNumero(Final), "", "", "", "2", "", "", "", "", "", "", "", "", "", "", "", "", "")
                    ' True is set only when BemaGeraRegistrosTipoE also succeeds.
                    If iRetorno = 1 Then
                        Ver_ArquivoMFD = True
                    Else
                        RetornoErro()
                    End If
                Else
                    RetornoErro()
                End If
            Else
                ' Generation by counter range is not supported on this printer, so only a message
                ' is shown.
                MsgBox("Relatorio gerado apenas por Data.", MsgBoxStyle.Information, "TalroLio")
                Ver_ArquivoMFD = False
            End If
        ElseIf Impressora = "EPSON" Then

        ElseIf Impressora = "DATAREGIS" Then

        ElseIf Impressora = "SWEDA" Then

        ElseIf Impressora = "ELGIN" Then
            ' Follows the same download-then-convert order as the BEMATECH branch, but the second
            ' step is RFD_ConvertedaMFDData.
            iRetorno = Elgin_HabilitaDesabilitaRetornoEstendidoMFD("1")
            If PorData = True Then
                iRetorno = Elgin_DownloadMFD("C:\DOWNLOAD.MFD", "1", LpNumero(Inicio), LpNumero(Final), "1")
                If Not iRetorno = 1 Then
                    RetornoErro()
                Else
                    ' Unlike the download, the conversion receives Inicio and Final unchanged, not through
                    ' LpNumero. It runs only after a successful download.
                    iRetorno = RFD_ConvertedaMFDData(Inicio, Final)
                    If Not iRetorno = 1 Then RetornoErro() Else Ver_ArquivoMFD = True
                End If
            Else
                MsgBox("Relatorio gerado apenas por Data.", MsgBoxStyle.Information, "TalroLio")
            End If
        End If
    End Function

    ''' <summary>
    ''' Only the DARUMA32 branch ever assigns True. Every other branch returns False, whatever
    ''' iRetorno holds after its calls.
    ''' </summary>
    Function Ver_EspelhoMFD(ByVal Inicio As String, ByVal Final As String, Optional ByVal PorData As Boolean = True, Optional ByVal ChavePublica As String = "", Optional ByVal ChavePrivada As String = "") As Boolean Implements TalroLioECF.Ver_EspelhoMFD
        Dim Modelo As String = ModeloECF
        If Impressora = "DARUMA" Then

        ElseIf Impressora = "DARUMA32" Then
            If PorData = True Then
                ' In date mode, both bounds must parse as dates and are reformatted to
                ' two-digit-year dd/MM/yy, so input in any format IsDate accepts is normalized. In
                ' counter mode, the bounds are passed on unchanged.
                If Not IsDate(Inicio) = True Then MsgBox("Erro no formato da data informada, verifique.", MsgBoxStyle.Critical, "TalroLio") : Return False
                Inicio = Format(CDate(Inicio), "dd/MM/yy")
                If Not IsDate(Final) = True Then MsgBox("Erro no formato da data informada, verifique.", MsgBoxStyle.Critical, "TalroLio") : Return False
                Final = Format(CDate(Final), "dd/MM/yy")
            End If
            iRetorno = MdlDaruma.Daruma_FIMFD_DownloadDaMFD(Inicio, Final)
            If iRetorno = 1 Then
                Ver_EspelhoMFD = True
            Else
                Ver_EspelhoMFD = False
                RetornoDaruma()
            End If
        ElseIf Impressora = "BEMATECH" Then
            iRetorno = Bematech_FI_HabilitaDesabilitaRetornoEstendidoMFD("1")
            If PorData = True Then
                ' The mode argument is "1" for dates and "2" for counters. It must be the same in
                ' the download and in FormatoDadosMFD, or the conversion reads the range the wrong
                ' way.
                iRetorno = Bematech_FI_DownloadMFD("C:\DOWNLOAD.MFD", "1", LpNumero(Inicio), LpNumero(Final), "1")
                If iRetorno = 1 Then
                    iRetorno = Bematech_FI_FormatoDadosMFD("C:\DOWNLOAD.MFD", Registro("Local", , "PAF") + "Retorno.TXT", "0", "1", LpNumero(Inicio), LpNumero(Final), "1")
                Else
                    RetornoErro()
                End If
            Else
                iRetorno = Bematech_FI_DownloadMFD("C:\DOWNLOAD.MFD", "2", LpNumero(Inicio), LpNumero(Final), "1")
                If iRetorno = 1 Then
                    iRetorno = Bematech_FI_FormatoDadosMFD("C:\DOWNLOAD.MFD", Registro("Local", , "PAF") + "Retorno.TXT", "0", "2", LpNumero(Inicio), LpNumero(Final), "1")
                Else
                    RetornoErro()
                End If
            End If
        ElseIf Impressora = "EPSON" Then
            If PorData = True Then
                ' The two modes differ only in the third argument: 0 for dates, 1 otherwise.
                ' Output goes to a fixed folder on C:.
                iRetorno = EPSON_Obter_Dados_MF_MFD(Inicio, Final, 0, 65535, 1, 0, "c:\Epson")
            Else
                iRetorno = EPSON_Obter_Dados_MF_MFD(Inicio, Final, 1, 65535, 1, 0, "c:\Epson")
            End If
        ElseIf Impressora = "DATAREGIS" Then
        ElseIf Impressora = "SWEDA" Then
            ' Unlike BEMATECH and ELGIN, this branch passes Inicio and Final raw, without
            ' LpNumero. The download lands in ArquivoMFD.MFD under the PAF folder and is then
            ' formatted into Retorno.TXT.
            ECF_HabilitaDesabilitaRetornoEstendidoMFD("1")
            If PorData = True Then
                iRetorno = ECF_DownloadMFD(Registro("Local", , "PAF") + "ArquivoMFD.MFD", "1", Inicio, Final, "")
            Else
                iRetorno = ECF_DownloadMFD(Registro("Local", , "PAF") + "ArquivoMFD.MFD", "2", Inicio, Final, "1")
            End If
            If iRetorno = 1 Then
                If PorData = True Then
                    iRetorno = ECF_FormatoDadosMFD(Registro("Local", , "PAF") + "ArquivoMFD.MFD", Registro("Local", , "PAF") + "Retorno.TXT", "0", "1", Inicio, Final, "")
                Else
                    iRetorno = ECF_FormatoDadosMFD(Registro("Local", , "PAF") + "ArquivoMFD.MFD", Registro("Local", , "PAF") + "Retorno.TXT", "0", "2", Inicio, Final, "")
                End If
            Else
                RetornoErro()
            End If
        ElseIf Impressora = "ELGIN" Then
            ' Same order and file names as the SWEDA branch, but both bounds go through LpNumero.
            ' Only the counter-mode download sends "1" as its last argument.
            Elgin_HabilitaDesabilitaRetornoEstendidoMFD("1")
            If PorData = True Then
                iRetorno = Elgin_DownloadMFD(Registro("Local", , "PAF") + "ArquivoMFD.MFD", "1", LpNumero(Inicio), LpNumero(Final), "")
            Else
                iRetorno = Elgin_DownloadMFD(Registro("Local", , "PAF") + "ArquivoMFD.MFD", "2", LpNumero(Inicio), LpNumero(Final), "1")
            End If
            If iRetorno = 1 Then
                If PorData = True Then
                    iRetorno = Elgin_FormatoDadosMFD(Registro("Local", , "PAF") + "ArquivoMFD.MFD", Registro("Local", , "PAF") + "Retorno.TXT", "0", "1", LpNumero(Inicio), LpNumero(Final), "")
                Else
                    iRetorno = Elgin_FormatoDadosMFD(Registro("Local", , "PAF") + "ArquivoMFD.MFD", Registro("Local", , "PAF") + "Retorno.TXT", "0", "2", LpNumero(Inicio), LpNumero(Final), "")
                End If
            Else
                RetornoErro()
            End If
        End If
    End Function
#End Region


    ''' <summary>
    ''' Fallbacks differ by printer. DARUMA returns True when RetornoErro returns True, and ELGIN
    ''' returns True whenever its flag query fails, so an unreadable state counts as open there.
    ''' Other failures leave the result False.
    ''' </summary>
    Public Function Status_Cupom() As Boolean Implements TalroLioECF.Status_Cupom
        Dim Estado As Integer
        If Impressora = "DARUMA32" Then
            ' The library writes its answer into this preallocated two-character buffer. A result
            ' of "1" after SoNumero means open.
            Str_Informacao = Space(2)
            iRetorno = Daruma_FI_StatusCupomFiscal(Str_Informacao)
            If iRetorno = 1 Then
                If SoNumero(Str_Informacao) = "1" Then
                    Status_Cupom = True
                Else
                    Status_Cupom = False
                End If
                Exit Function
            Else
                RetornoErro()
            End If
        ElseIf Impressora = "DARUMA" Then
            Str_Informacao = Space(2)
            Dim Informacao2 As Integer
            ' Any nonzero value in Informacao2 counts as open. The string buffer is filled but not
            ' read.
            iRetorno = rCFVerificarStatus_ECF_Daruma(Str_Informacao, Informacao2)
            If iRetorno = 1 Then
                If Informacao2 = 0 Then
                    Status_Cupom = False
                Else
                    Status_Cupom = True
                End If
                Exit Function
            Else
                If RetornoErro() = True Then
                    Status_Cupom = True
                    Exit Function
                End If
            End If
        ElseIf Impressora = "BEMATECH" Then
            iRetorno = Bematech_FI_VerificaEstadoImpressora(ACK, ST1, ST2)
            ' A result of -27 is read the same way as success. ST1 must equal 2 exactly, so for
            ' example ST1 = 3 gives False.
            If iRetorno = 1 Or iRetorno = -27 Then
                If ST1 = 2 Then
                    Status_Cupom = True
                Else
                    Status_Cupom = False
                End If
            End If
        ElseIf Impressora = "EPSON" Then
            ' The status comes from the first two characters of the 57-character buffer. "00"
            ' gives False and "01" gives True. Any other code leaves the default False.
            Str_Informacao = Space(57)
            iRetorno = EPSON_Obter_Estado_Cupom(Str_Informacao)
            If iRetorno = 0 Then
                If Mid(Str_Informacao, 1, 2) = "00" Then
                    Status_Cupom = False
                ElseIf Mid(Str_Informacao, 1, 2) = "01" Then
                    Status_Cupom = True
                End If
            End If
        ElseIf Impressora = "DATAREGIS" Then
            Status_Cupom = False
        ElseIf Impressora = "SWEDA" Then
            Status_Cupom = False
        ElseIf Impressora = "ELGIN" Then
            iRetorno = Elgin_FlagsFiscais(Estado)
            If iRetorno = 1 Then
                ' Only the flag values 1, 3, 9, 33 and 35 count as an open coupon. Another odd
                ' value such as 5 returns False.
                If Val(Estado) = 1 Or Val(Estado) = 33 Or Val(Estado) = 9 Or Val(Estado) = 3 Or Val(Estado) = 35 Then
                    Status_Cupom = True
                Else
                    Status_Cupom = False
                End If
            Else
                Status_Cupom = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Str_Informacao is sized to two characters for DARUMA32. The EPSON branch resizes it to 57
    ''' before its own call.
    ''' </summary>
    Public Function Status_Gerencial() As Boolean Implements TalroLioECF.Status_Gerencial
        Dim Estado As Integer
        Str_Informacao = Space(2)
        If Impressora = "DARUMA" Then

        ElseIf Impressora = "DARUMA32" Then
            iRetorno = Daruma_FI_StatusRelatorioGerencial(Str_Informacao)
            If iRetorno = 1 Then
                If SoNumero(Str_Informacao) = "1" Then
                    Status_Gerencial = True
                Else
                    Status_Gerencial = False
                End If
            Else
                RetornoDaruma()
            End If
        ElseIf Impressora = "BEMATECH" Then
            ' For values from 0 to 255, the bits are removed from the highest down, so the test
            ' against 4 sees bit 2 alone. For example, 13 becomes 5 after removing 8, which sets
            ' True, then 1. iRetorno is not consulted.
            iRetorno = Bematech_FI_StatusEstendidoMFD(Estado)
            If Estado >= 128 Then Estado -= 128
            If Estado >= 64 Then Estado -= 64
            If Estado >= 32 Then Estado -= 32
            If Estado >= 16 Then Estado -= 16
            If Estado >= 8 Then Estado -= 8
            ' The 4 bit marks an open report, and the bits below 4 are stripped without effect.
            If Estado >= 4 Then Estado -= 4 : Status_Gerencial = True
            If Estado >= 2 Then Estado -= 2
            If Estado >= 1 Then Estado -= 1
        ElseIf Impressora = "EPSON" Then
            ' Reads the same state field as Status_Cupom, but here "04" means open. "00" gives
            ' False, and every other code leaves False.
            Str_Informacao = Space(57)
            iRetorno = EPSON_Obter_Estado_Cupom(Str_Informacao)
            If iRetorno = 0 Then
                If Mid(Str_Informacao, 1, 2) = "00" Then
                    Status_Gerencial = False
                ElseIf Mid(Str_Informacao, 1, 2) = "04" Then
                    Status_Gerencial = True
                End If
            End If
        ElseIf Impressora = "DATAREGIS" Then
            Status_Gerencial = False
        ElseIf Impressora = "SWEDA" Then
            Status_Gerencial = False
        ElseIf Impressora = "ELGIN" Then
            Status_Gerencial = False
        End If
    End Function

    ''' <summary>
    ''' Only DARUMA32 and EPSON query the device. Every other printer returns False without a call.
    ''' </summary>
    Public Function Status_Vinculado() As Boolean Implements TalroLioECF.Status_Vinculado
        Str_Informacao = Space(2)
        If Impressora = "DARUMA" Then

        ElseIf Impressora = "DARUMA32" Then
            ' A result of "1" after SoNumero means the voucher is open. Failures go to
            ' RetornoDaruma and return False.
            iRetorno = Daruma_FI_StatusComprovanteNaoFiscalVinculado(Str_Informacao)
            If iRetorno = 1 Then
                If SoNumero(Str_Informacao) = "1" Then
                    Status_Vinculado = True
                Else
                    Status_Vinculado = False
                End If
            Else
                RetornoDaruma()
            End If
        ElseIf Impressora = "BEMATECH" Then
            Status_Vinculado = False
        ElseIf Impressora = "EPSON" Then
            ' The EPSON state code "02" means open, alongside "01" for a coupon and "04" for a
            ' report in the sibling methods.
            Str_Informacao = Space(57)
            iRetorno = EPSON_Obter_Estado_Cupom(Str_Informacao)
            If iRetorno = 0 Then
                If Mid(Str_Informacao, 1, 2) = "00" Then
                    Status_Vinculado = False
                ElseIf Mid(Str_Informacao, 1, 2) = "02" Then
                    Status_Vinculado = True
                End If
            End If
        ElseIf Impressora = "DATAREGIS" Then
            Status_Vinculado = False
        ElseIf Impressora = "SWEDA" Then
            Status_Vinculado = False
        ElseIf Impressora = "ELGIN" Then
            Status_Vinculado = False
        End If
    End Function
#End Region

End Class
