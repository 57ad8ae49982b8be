' Reads the data of the last reduction, downloads the fiscal memory (MFD) and reports printer
' errors for the fiscal printer brand named in the shared Impressora field, sending each request
' to that brand's native calls. Every public method branches on Impressora through a chain of
' exact string comparisons, so a value that matches no branch does nothing and leaves the result
' at its default. The methods pass data through shared fields instead of parameters: iRetorno
' holds the code of the last native call, DtMovimento the formatted movement date, and ACK, ST1,
' ST2, ST3 and Papel the status bytes and paper flag. RetornoErro is the common error path, which
' the other methods call after a failed native call.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Imports System.Text

Partial Public Class Alsalia_ECF
    Inherits Alsalia_Funcao
    Implements TalroLioECF

    ''' <summary>
    ''' Esta função é apenas para verificar se o último horário gravado do ECF está correto.
    ''' <example>Exemplo de uso:
    ''' <code>
    ''' dim ecf as new Alsalia_ECF
    ''' msgbox(ecf.Z_UltimaVez)
    ''' </code>
    ''' </example>
    ''' </summary>
    ''' <returns>Somente Epson retorna valor e este retorno deve ser desprezado.</returns>
    Public Function Z_UltimaVez() As String Implements TalroLioECF.Z_UltimaVez
        ' Starts as an empty string, so a brand that matches no branch returns "" and leaves
        ' DtMovimento and iRetorno unchanged.
        Z_UltimaVez = ""

        If Impressora = "DARUMA32" Then

            ' The buffer is filled with 631 spaces before the call so the native routine has room
            ' to write the record into it; the date slice below, at 596 to 601, lies inside that
            ' length.
            Z_UltimaVez = Space(631)

            ' Coleta na MFD os dados do ultimo documento impresso. 
            iRetorno = Daruma_FI_DadosUltimaReducao(Z_UltimaVez)

            ' DtMovimento is cut from the buffer before iRetorno is checked, so on a failed call
            ' it is built from blanks and comes out as "  /  /  ".
            DtMovimento = Mid(Z_UltimaVez, 596, 6)
            ' Inserts slashes after the second and fourth characters, for example "123456" becomes
            ' "12/34/56".
            DtMovimento = Mid(DtMovimento, 1, 2) & "/" & Mid(DtMovimento, 3, 2) & "/" & Mid(DtMovimento, 5, 2)

            ' This brand reports success as 1, and any other code goes to RetornoErro, whose own
            ' result is ignored here.
            If iRetorno <> 1 Then
                Call RetornoErro()
            End If

        ElseIf Impressora = "DARUMA" Then

            ' 1209 spaces for the record; in this branch the date is read from the start of the
            ' buffer instead of near its end.
            Z_UltimaVez = Space(1209)

            iRetorno = rRetornarDadosReducaoZ_ECF_Daruma(Z_UltimaVez)

            ' Takes eight characters, but the formatting on the next line uses only the first six,
            ' so "12345678" becomes "12/34/56".
            DtMovimento = Mid(Z_UltimaVez, 1, 8)
            DtMovimento = Mid(DtMovimento, 1, 2) & "/" & Mid(DtMovimento, 3, 2) & "/" & Mid(DtMovimento, 5, 2)

            ' Only this branch leaves with an explicit Return; because Option Strict is Off, the
            ' Boolean is converted and the caller receives the text "True" or "False", not the
            ' buffer.
            If iRetorno = 1 Then
                Return True
            Else
                ' The result then depends on RetornoErro, which for this brand returns False when
                ' the status code is not zero and True otherwise.
                If RetornoErro() Then
                    Return True
                Else
                    Return False
                End If
            End If

        ElseIf Impressora = "BEMATECH" Then

            ' 1278 spaces for the record; this branch does not touch DtMovimento, so it keeps
            ' whatever an earlier call left there.
            Z_UltimaVez = Space(1278)
            iRetorno = Bematech_FI_DadosUltimaReducaoMFD(Z_UltimaVez)

            ' The codes -4, -5 and -8 get their own messages here, and only other codes that are
            ' not 1 reach RetornoErro, so those three never go through the status decoding.
            If iRetorno = -4 Then
                MsgBox("Arquivo ini não encontrado ou parâmetro inválido para o nome da porta.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TalroLio")
            ElseIf iRetorno = -5 Then
                MsgBox("Erro ao abrir a porta de comunicação.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TalroLio")
            ElseIf iRetorno = -8 Then
                MsgBox("Erro ao criar ou gravar no arquivo STATUS.TXT ou RETORNO.TXT.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TalroLio")
            ElseIf iRetorno <> 1 Then
                Call RetornoErro()
            End If

        ElseIf Impressora = "EPSON" Then

            ' 1167 spaces, so the eight-character date slice at 1160 ends on the last character of
            ' the buffer.
            Z_UltimaVez = Space(1167)

            ' Coleta na MFD os dados do ultimo documento impresso. 
            iRetorno = EPSON_Obter_Dados_Ultima_RZ(Z_UltimaVez)

            DtMovimento = Mid(Z_UltimaVez, 1160, 8)
            ' Unlike the other brands, this keeps four characters after the second slash, for
            ' example "12345678" becomes "12/34/5678".
            DtMovimento = Mid(DtMovimento, 1, 2) & "/" & Mid(DtMovimento, 3, 2) & "/" & Mid(DtMovimento, 5, 4)

            ' This brand reports success as 0, and its failures go to RetornoEpson instead of
            ' RetornoErro.
            If iRetorno <> 0 Then Call RetornoEpson()

        ElseIf Impressora = "DATAREGIS" Then

            ' The space-filled string is replaced at once by the text that DataRegis_LeTexto
            ' returns, and no return code is checked in this branch.
            Z_UltimaVez = Space(616)

            Z_UltimaVez = DataRegis_LeTexto(CanalSerial, "DadosUltimaReducaoZ")
            ' The date comes from its own call on the same serial channel, not from the text read
            ' above.
            DtMovimento = DataRegis_LeData(CanalSerial, "DataAbertura")

        ElseIf Impressora = "SWEDA" Then

            ' Same 1278-space buffer as Bematech; this branch also leaves DtMovimento as it was.
            Z_UltimaVez = Space(1278)

            ' Coleta na MFD os dados do ultimo documento impresso. 
            iRetorno = ECF_DadosUltimaReducaoMFD(Z_UltimaVez)

            If iRetorno <> 1 Then Call RetornoErro()
        ElseIf Impressora = "ELGIN" Then
            Z_UltimaVez = Space(1278)

            ' Coleta na MFD os dados do ultimo documento impresso. 
            iRetorno = Elgin_DadosUltimaReducaoMFD(Z_UltimaVez)

            ' The six-character date slice at 1273 ends on the last character of the 1278-space
            ' buffer, and it is formatted the same way as the Daruma32 date.
            DtMovimento = Mid(Z_UltimaVez, 1273, 6)
            DtMovimento = Mid(DtMovimento, 1, 2) & "/" & Mid(DtMovimento, 3, 2) & "/" & Mid(DtMovimento, 5, 2)


            ' As in the other branches, the date is already set when this check runs, so a failure
            ' still overwrites DtMovimento with text built from the buffer.
            If iRetorno <> 1 Then Call RetornoErro()
        End If

    End Function

    ''' <summary>
    ''' Esta função é para Daruma apenas.
    ''' </summary>
    ''' <returns>Daruma não efetua leitura de dados da MFD para gerar arquivo, somente faz download da MFD por COO.</returns>
    Public Function Consultar_Movimento() As String Implements TalroLioECF.Consultar_Movimento

        ' Always returns "", whatever the brand; the branches below only inspect the iRetorno left
        ' by whichever native call ran before this method.
        Consultar_Movimento = ""

        ' The Daruma branch is empty, so it neither checks a code nor reports an error.
        If Impressora = "DARUMA" Then
            ' Daruma não efetua leitura de dados da MFD para gerar arquivo, somente faz download da MFD por COO.

        ElseIf Impressora = "DARUMA32" Then

            If iRetorno <> 1 Then Call RetornoErro()

        ElseIf Impressora = "BEMATECH" Then

            If iRetorno <> 1 Then Call RetornoErro()

        ElseIf Impressora = "EPSON" Then

            ' Epson and DataRegis treat 0 as success, and the remaining brands treat 1 as success,
            ' matching the codes of their native libraries.
            If iRetorno <> 0 Then Call RetornoErro()

        ElseIf Impressora = "DATAREGIS" Then

            If iRetorno <> 0 Then Call RetornoErro()

        ElseIf Impressora = "SWEDA" Then

            If iRetorno <> 1 Then Call RetornoErro()

        ElseIf Impressora = "ELGIN" Then

            If iRetorno <> 1 Then Call RetornoErro()

        End If

    End Function

    ''' <summary>
    ''' Downloads the fiscal memory between Inicio and Final into ArquivoMFD. Only Daruma32,
    ''' Bematech, Sweda and Elgin assign the result; Daruma, Epson, DataRegis and unknown brands
    ''' return the Boolean default False.
    ''' </summary>
    Public Function Ver_DownloadMFD(ByVal ArquivoMFD As String, ByVal Inicio As String, ByVal Final As String, Optional ByVal PorData As Boolean = True) As Boolean Implements TalroLioECF.Ver_DownloadMFD

        If Impressora = "DARUMA" Then
            'Aguardando Retorno da Daruma

        ElseIf Impressora = "DARUMA32" Then

            ' The notice appears before every download, then the range is passed without
            ' ArquivoMFD or PorData, so both are ignored for this brand.
            MsgBox("A ECF Daruma somente gera o Download da MFD por COO.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "TalroLio")

            iRetorno = Daruma_FIMFD_DownloadDaMFD(Inicio, Final)
            If iRetorno = 1 Then
                Ver_DownloadMFD = True
            Else
                Ver_DownloadMFD = False
                Call RetornoErro()
            End If

        ElseIf Impressora = "BEMATECH" Then

            Dim Tipo As String

            ' Tipo is "1" when PorData is True and "2" otherwise; apart from Tipo, the two calls
            ' are identical, and the last argument is always "1".
            If PorData Then
                Tipo = "1"
                iRetorno = Bematech_FI_DownloadMFD(ArquivoMFD, Tipo, Inicio, Final, "1")
            Else
                Tipo = "2"
                iRetorno = Bematech_FI_DownloadMFD(ArquivoMFD, Tipo, Inicio, Final, "1")
            End If

            If iRetorno = 1 Then
                Ver_DownloadMFD = True
            Else
                Ver_DownloadMFD = False
                ' A failed download runs RetornoErro after the result has already been set to
                ' False, and the result of RetornoErro is not used.
                Call RetornoErro()
            End If

        ElseIf Impressora = "EPSON" Then

        ElseIf Impressora = "DATAREGIS" Then


        ElseIf Impressora = "SWEDA" Then
            Dim Tipo As String

            If PorData Then
                Tipo = "1"
                ' Sweda passes NumeroECF as the last argument, where Bematech passes a fixed "1".
                iRetorno = ECF_DownloadMFD(ArquivoMFD, Tipo, Inicio, Final, NumeroECF)
            Else
                Tipo = "2"
                iRetorno = ECF_DownloadMFD(ArquivoMFD, Tipo, Inicio, Final, NumeroECF)
            End If

            If iRetorno = 1 Then
                Ver_DownloadMFD = True
            Else
                Ver_DownloadMFD = False
                Call RetornoErro()
            End If

        ElseIf Impressora = "ELGIN" Then
            Dim Tipo As String

            If PorData Then
                Tipo = "1"
                ' Same Tipo rule as the other brands, and NumeroECF is passed as the last
                ' argument, as for Sweda.
                iRetorno = Elgin_DownloadMFD(ArquivoMFD, Tipo, Inicio, Final, NumeroECF)
            Else
                Tipo = "2"
                iRetorno = Elgin_DownloadMFD(ArquivoMFD, Tipo, Inicio, Final, NumeroECF)
            End If

            If iRetorno = 1 Then
                Ver_DownloadMFD = True
            Else
                Ver_DownloadMFD = False
                Call RetornoErro()
            End If
        End If

    End Function

    ''' <summary>
    ''' Esta função é para uso exclusivo do Programar e não do usuário. 
    ''' A documentação está no nível de Programador. 
    ''' Para verificar a ECF efetuar o comando Teclado a cada instrução enviada.
    ''' </summary>
    ''' <returns>Este retorno é interno e não deve ser utilizado no aplicativo.</returns>
    Public Function RetornoErro() As Boolean Implements TalroLioECF.RetornoErro

        Dim Status As String
        Dim Erro1 As String
        ' The result starts as True, and only the Daruma branch changes it, so the Exit Function
        ' paths and every other brand return True.
        RetornoErro = True
        ' Teclado(False) runs before any brand check, so it happens on every call, including for a
        ' brand that matches no branch.
        Call Teclado(False)

        Status = ""
        Erro1 = ""

        If Impressora = "DARUMA32" Then

            'Protocolo padrão de resposta, 
            'enquanto não finalizar a operação com a impressora ele não retorna a resposta da operação, 
            'fica aguardando até finalizar a operação.

            Daruma_FI_RetornoImpressora(ACK, ST1, ST2)

            ' Four spaces make room for the extended error code, and the result is filtered
            ' through SoNumero before it is passed to Erro_Daruma.
            Erro1 = Space(4) ' Foi utilizado para receber o codigo de erro.
            Daruma_FI_RetornaErroExtendido(Erro1)
            Erro1 = SoNumero(Erro1)

            ' Both branches show the same message built by Erro_Daruma, so the dialog appears
            ' whatever ACK, ST1 and ST2 hold.
            If ACK <> 6 Or ST1 <> 0 Or ST2 <> 0 Then

                MsgBox("" & Erro_Daruma(Erro1, ACK, ST1, ST2), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TalroLio")

            Else

                MsgBox("" & Erro_Daruma(Erro1, ACK, ST1, ST2), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TalroLio")

            End If

        ElseIf Impressora = "DARUMA" Then

            Dim strRetPadraoStatus As Integer = 0
            Dim strRetPadraoAviso As Integer = 0
            ' strRetPadraoRetorno is never written by a native call here, so it stays 0 and the
            ' branches below depend only on the status and warning codes.
            Dim strRetPadraoRetorno As Integer = 0

            Dim stSintaxeCMD As New StringBuilder(300)
            Dim stAviso As New StringBuilder(300)
            Dim stRetorno As New StringBuilder(300)

            ' The status and warning codes of the last command are read by reference into the two
            ' integers.
            rStatusUltimoCmdInt_ECF_Daruma(strRetPadraoStatus, strRetPadraoAviso)

            ' A status code other than 0 means the last command failed; its text, the warning text
            ' and the return text are then filled into the 300-character builders.
            If strRetPadraoStatus <> 0 Then
                eInterpretarErro_ECF_Daruma(strRetPadraoStatus, stSintaxeCMD)
                eInterpretarAviso_ECF_Daruma(strRetPadraoAviso, stAviso)
                eInterpretarRetorno_ECF_Daruma(strRetPadraoRetorno, stRetorno)

                ' With retorno at 0, a warning of 0 shows only the error text, a warning other
                ' than 1 adds the warning, and a warning of exactly 1 reaches the third message
                ' with all three texts.
                If strRetPadraoAviso = 0 And strRetPadraoRetorno = 0 Then
                    MsgBox("Retorno DARUMA...!!!" & vbCr & vbCr & "Descrição do Erro: " & Convert.ToString(stSintaxeCMD), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TalroLio")
                ElseIf strRetPadraoAviso <> 1 And strRetPadraoRetorno = 0 Then
                    MsgBox("Retorno DARUMA...!!!" & vbCr & vbCr & "Descrição do Erro: " & Convert.ToString(stSintaxeCMD) & vbCrLf & vbLf & "Alerta de Aviso: " & Convert.ToString(stAviso), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TalroLio")
                Else
                    MsgBox("Retorno DARUMA...!!!" & vbCr & vbCr & "Retorno: " & Convert.ToString(stRetorno) & vbCr & vbCr & "Descrição do Erro: " & Convert.ToString(stSintaxeCMD) & vbCr & vbCr & "Alerta de Aviso: " & Convert.ToString(stAviso), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TalroLio")
                End If

                ' Returns False for a failed command, which makes the Daruma branch of Z_UltimaVez
                ' return False.
                Return False
            Else
                ' When the status is 0, a warning of 1 sets Papel True, any other non-zero warning
                ' sets it False, and a warning of 0 leaves Papel unchanged.
                eInterpretarAviso_ECF_Daruma(strRetPadraoAviso, stAviso)
                If strRetPadraoAviso <> 0 Then
                    If strRetPadraoAviso = 1 Then
                        ' Está sem papel
                        Papel = True
                    Else
                        Papel = False
                    End If
                End If
                Return True
            End If

        ElseIf Impressora = "BEMATECH" Then

            ' "1" turns on the extended return before the status is read, so that the MFD call
            ' below can also fill ST3.
            Dim StParam As String = "1"

            Bematech_FI_HabilitaDesabilitaRetornoEstendidoMFD(StParam)
            iRetorno = Bematech_FI_RetornoImpressora(ACK, ST1, ST2)

            ' The MFD status is read only when the basic call returns 1; otherwise ST3 keeps its
            ' earlier value, and that value is still shown in Status.
            If iRetorno = 1 Then iRetorno = Bematech_FI_RetornoImpressoraMFD(ACK, ST1, ST2, ST3)

            Status = "Status da Impressora: " & Str(ACK) & "," & Str(ST1) & "," & Str(ST2) & "," & Str(ST3) & vbCr

            'ACK
            If ACK = &H15 Then
                ' Hexadecimal 15 = 21
                MsgBox("Status da Impressora: 21" & vbCr & vbLf & "Comando não executado", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "TalroLio")
                ' A rejected command (ACK 21) shows only that notice and leaves with the default
                ' True, without decoding ST1 or ST2.
                Exit Function
            End If

            'ST1
            'ST2
            If ST1 <> 0 Or ST2 <> 0 Then
                ' Each flag is tested from the highest bit down and subtracted once it is handled,
                ' so every lower test sees only the bits that remain.
                If ST1 >= 128 Then
                    Erro1 = "Fim de Papel" & vbCr
                    Papel = False
                    ST1 = ST1 - 128
                End If

                ' Every flag sets Papel, except that low paper sets it True only when end of paper
                ' was not found, so its final value comes from the lowest bit that is set.
                ' ST1 = 192 with ST2 = 0 ends with Papel False and the message shown. ST1 = 194
                ' ends with Papel False.
                If ST1 >= 64 Then
                    If Erro1 = "" Then Papel = True
                    Erro1 = Erro1 & "Pouco Papel" & vbCr
                    ST1 = ST1 - 64
                End If

                If ST1 >= 32 Then
                    Erro1 = Erro1 & "Erro no relógio" & vbCr
                    Papel = False
                    ST1 = ST1 - 32
                End If

                If ST1 >= 16 Then
                    Erro1 = Erro1 & "Impressora em erro" & vbCr
                    Papel = False
                    ST1 = ST1 - 16
                End If

                If ST1 >= 8 Then
                    Erro1 = Erro1 & "Primeiro dado do comando não foi Esc" & vbCr
                    Papel = False
                    ST1 = ST1 - 8
                End If

                If ST1 >= 4 Then
                    Erro1 = Erro1 & "Comando inexistente" & vbCr
                    Papel = False
                    ST1 = ST1 - 4
                End If

                If ST1 >= 2 Then
                    Erro1 = Erro1 & "Cupom fiscal aberto" & vbCr
                    Papel = False
                    ST1 = ST1 - 2
                End If

                If ST1 >= 1 Then
                    Erro1 = Erro1 & "Número de parâmetros inválido no comando" & vbCr
                    Papel = False
                    ST1 = ST1 - 1
                End If

                ' ST2 is decoded the same way. For example, ST1 = 0 and ST2 = 4 gives Erro1
                ' "Cancelamento não permitido", Papel False and the message shown.
                If ST2 >= 128 Then
                    Erro1 = Erro1 & "Tipo de Parâmetro de comando inválido" & vbCr
                    Papel = False
                    ST2 = ST2 - 128
                End If

                If ST2 >= 64 Then
                    Erro1 = Erro1 & "Memória fiscal lotada" & vbCr
                    Papel = False
                    ST2 = ST2 - 64
                End If

                If ST2 >= 32 Then
                    Erro1 = Erro1 & "Erro na CMOS" & vbCr
                    Papel = False
                    ST2 = ST2 - 32
                End If

                If ST2 >= 16 Then
                    Erro1 = Erro1 & "Alíquota não programada" & vbCr
                    Papel = False
                    ST2 = ST2 - 16
                End If

                If ST2 >= 8 Then
                    Erro1 = Erro1 & "Capacidade de alíquota programáveis lotada" & vbCr
                    Papel = False
                    ST2 = ST2 - 8
                End If

                If ST2 >= 4 Then
                    Erro1 = Erro1 & "Cancelamento não permitido" & vbCr
                    Papel = False
                    ST2 = ST2 - 4
                End If

                If ST2 >= 2 Then
                    Erro1 = Erro1 & "CGC/IE do proprietário não programados" & vbCr
                    Papel = False
                    ST2 = ST2 - 2
                End If

                If ST2 >= 1 Then
                    Erro1 = Erro1 & "Comando não executado" & vbCr
                    Papel = False
                    ST2 = ST2 - 1
                End If
            End If

            ' When ST1 and ST2 are both 0, Papel is not touched, so whether the message appears
            ' depends on the value left by an earlier call.
            If Not Papel Then
                Status = Status & vbCrLf & Erro1
                MsgBox("" & Status & vbCr & "Erro: " & Erro_Bematech(ST3), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TalroLio")
            End If

        ElseIf Impressora = "EPSON" Then

            ' Epson status decoding lives entirely in RetornoEpson, and this method still returns
            ' True.
            Call RetornoEpson()

        ElseIf Impressora = "DATAREGIS" Then

            ' Only positive codes are reported; the handle and the current Circunstancia text are
            ' passed in, and the call's result replaces Circunstancia before it is shown.
            If iRetorno > 0 Then
                Circunstancia = DLLG2_ObtemCircunstancia(DLLG2Handle, Circunstancia, 0)
                MsgBox("Erro número: " & iRetorno & " - " & Circunstancia, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TalroLio")
            End If

        ElseIf Impressora = "SWEDA" Then
            'Protocolo padrão de resposta, 
            'enquanto não finalizar a operação com a impressora ele não retorna a resposta da operação, 
            'fica aguardando até finalizar a operação.

            iRetorno = ECF_RetornoImpressoraMFD(ACK, ST1, ST2, ST3)
            ' Sweda reads all four status bytes in one MFD call, with no extended-return switch
            ' and no check of its return code.
            Status = "Status da Impressora: " & Str(ACK) & "," & Str(ST1) & "," & Str(ST2) & "," & Str(ST3) & vbCr

            'ACK
            If ACK = &H15 Then
                ' Hexadecimal 15 = 21
                MsgBox("Status da Impressora: 21" & vbCr & vbLf & "Comando não executado", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "TalroLio")
                ' Same early exit as Bematech: ACK 21 shows a notice and returns True without
                ' decoding.
                Exit Function
            End If

            'ST1
            'ST2
            If ST1 <> 0 Or ST2 <> 0 Then
                If ST1 >= 128 Then
                    Erro1 = "Fim de Papel" & vbCr
                    Papel = False
                    ST1 = ST1 - 128
                End If

                ' Low paper follows the Bematech rule, so Papel is set True only when end of paper
                ' was not also flagged.
                If ST1 >= 64 Then
                    If Erro1 = "" Then Papel = True
                    Erro1 = Erro1 & "Pouco Papel" & vbCr
                    ST1 = ST1 - 64
                End If

                If ST1 >= 32 Then
                    Erro1 = Erro1 & "Erro no relógio" & vbCr
                    Papel = False
                    ST1 = ST1 - 32
                End If

                If ST1 >= 16 Then
                    Erro1 = Erro1 & "Impressora em erro" & vbCr
                    Papel = False
                    ST1 = ST1 - 16
                End If

                If ST1 >= 8 Then
                    Erro1 = Erro1 & "Primeiro dado do comando não foi Esc" & vbCr
                    Papel = False
                    ST1 = ST1 - 8
                End If

                If ST1 >= 4 Then
                    Erro1 = Erro1 & "Comando inexistente" & vbCr
                    Papel = False
                    ST1 = ST1 - 4
                End If

                If ST1 >= 2 Then
                    Erro1 = Erro1 & "Cupom fiscal aberto" & vbCr
                    Papel = False
                    ST1 = ST1 - 2
                End If

                If ST1 >= 1 Then
                    Erro1 = Erro1 & "Número de parâmetros inválido no comando" & vbCr
                    Papel = False
                    ST1 = ST1 - 1
                End If

                If ST2 >= 128 Then
                    Erro1 = Erro1 & "Tipo de Parâmetro de comando inválido" & vbCr
                    Papel = False
                    ST2 = ST2 - 128
                End If

                If ST2 >= 64 Then
                    Erro1 = Erro1 & "Memória fiscal lotada" & vbCr
                    Papel = False
                    ST2 = ST2 - 64
                End If

                If ST2 >= 32 Then
                    Erro1 = Erro1 & "Erro na CMOS" & vbCr
                    Papel = False
                    ST2 = ST2 - 32
                End If

                If ST2 >= 16 Then
                    Erro1 = Erro1 & "Alíquota não programada" & vbCr
                    Papel = False
                    ST2 = ST2 - 16
                End If

                If ST2 >= 8 Then
                    Erro1 = Erro1 & "Capacidade de alíquota programáveis lotada" & vbCr
                    Papel = False
                    ST2 = ST2 - 8
                End If

                If ST2 >= 4 Then
                    Erro1 = Erro1 & "Cancelamento não permitido" & vbCr
                    Papel = False
                    ST2 = ST2 - 4
                End If

                If ST2 >= 2 Then
                    Erro1 = Erro1 & "CGC/IE do proprietário não programados" & vbCr
                    Papel = False
                    ST2 = ST2 - 2
                End If

                If ST2 >= 1 Then
                    Erro1 = Erro1 & "Comando não executado" & vbCr
                    Papel = False
                    ST2 = ST2 - 1
                End If
            End If

            If Not Papel Then
                Status = Status & vbCrLf & Erro1
                ' The extended code in ST3 is translated by VerEstendido, whereas Bematech uses
                ' Erro_Bematech.
                MsgBox("" & Status & vbCr & "Erro: " & VerEstendido(ST3), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TalroLio")
            End If


        ElseIf Impressora = "ELGIN" Then

            Dim CodErro As Integer
            Dim StParam As String

            ' A 100-space buffer receives the information text, and CodErro receives the error
            ' code used in the message at the end.
            Str_Informacao = Space(100)
            Elgin_RetornoImpressora(CodErro, Str_Informacao)

            ' Option Strict Off lets the integer 1 be stored as the text "1", which turns on the
            ' extended return before the status bytes are read.
            StParam = 1
            Elgin_HabilitaDesabilitaRetornoEstendidoMFD(StParam)
            Elgin_VerificaEstadoImpressoraMFD(ACK, ST1, ST2, ST3)

            Status = "Status da Impressora: " & Str(ACK) & "," & Str(ST1) & "," & Str(ST2) & "," & Str(ST3) & vbCr

            'ACK
            If ACK = &H15 Then
                ' Hexadecimal 15 = 21
                MsgBox("Status da Impressora: 21" & vbCr & vbLf & "Comando não executado", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "TalroLio")
                Exit Function
            End If

            'ST1
            'ST2
            If ST1 <> 0 Or ST2 <> 0 Then
                If ST1 >= 128 Then
                    Erro1 = "Fim de Papel" & vbCr
                    Papel = False
                    ST1 = ST1 - 128
                End If

                ' Unlike Bematech and Sweda, low paper sets Papel True even after end of paper was
                ' found, so ST1 = 192 with ST2 = 0 ends with Papel True.
                If ST1 >= 64 Then
                    Erro1 = Erro1 & "Pouco Papel" & vbCr
                    Papel = True
                    ST1 = ST1 - 64
                End If

                If ST1 >= 32 Then
                    Erro1 = Erro1 & "Erro no relógio" & vbCr
                    Papel = False
                    ST1 = ST1 - 32
                End If

                If ST1 >= 16 Then
                    Erro1 = Erro1 & "Impressora em erro" & vbCr
                    Papel = False
                    ST1 = ST1 - 16
                End If

                If ST1 >= 8 Then
                    Erro1 = Erro1 & "Primeiro dado do comando não foi Esc" & vbCr
                    Papel = False
                    ST1 = ST1 - 8
                End If

                If ST1 >= 4 Then
                    Erro1 = Erro1 & "Comando inexistente" & vbCr
                    Papel = False
                    ST1 = ST1 - 4
                End If

                If ST1 >= 2 Then
                    Erro1 = Erro1 & "Cupom fiscal aberto" & vbCr
                    Papel = False
                    ST1 = ST1 - 2
                End If

                If ST1 >= 1 Then
                    Erro1 = Erro1 & "Número de parâmetros inválido no comando" & vbCr
                    Papel = False
                    ST1 = ST1 - 1
                End If

                If ST2 >= 128 Then
                    Erro1 = Erro1 & "Tipo de Parâmetro de comando inválido" & vbCr
                    Papel = False
                    ST2 = ST2 - 128
                End If

                If ST2 >= 64 Then
                    Erro1 = Erro1 & "Memória fiscal lotada" & vbCr
                    Papel = False
                    ST2 = ST2 - 64
                End If

                If ST2 >= 32 Then
                    Erro1 = Erro1 & "Erro na CMOS" & vbCr
                    Papel = False
                    ST2 = ST2 - 32
                End If

                If ST2 >= 16 Then
                    Erro1 = Erro1 & "Alíquota não programada" & vbCr
                    Papel = False
                    ST2 = ST2 - 16
                End If

                If ST2 >= 8 Then
                    Erro1 = Erro1 & "Capacidade de alíquota programáveis lotada" & vbCr
                    Papel = False
                    ST2 = ST2 - 8
                End If

                If ST2 >= 4 Then
                    Erro1 = Erro1 & "Cancelamento não permitido" & vbCr
                    Papel = False
                    ST2 = ST2 - 4
                End If

                If ST2 >= 2 Then
                    Erro1 = Erro1 & "CGC/IE do proprietário não programados" & vbCr
                    Papel = False
                    ST2 = ST2 - 2
                End If

                If ST2 >= 1 Then
                    Erro1 = Erro1 & "Comando não executado" & vbCr
                    Papel = False
                    ST2 = ST2 - 1
                End If
            End If

            ' The Elgin message is shown on every call, even with no flags set and whatever Papel
            ' holds, and the error text comes from VerErro applied to CodErro.
            Status = Status & vbCrLf & Erro1
            MsgBox("" & Status & vbCr & "Erro: " & VerErro(CStr(CodErro)), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TalroLio")
        End If

    End Function

End Class
