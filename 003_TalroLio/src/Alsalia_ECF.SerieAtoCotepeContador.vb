' Reads and checks the fiscal printer named by Impressora, sending each request to the matching
' vendor call for DARUMA, DARUMA32, BEMATECH, EPSON, DATAREGIS, SWEDA or ELGIN. Results go into
' shared fields (SerieECF, GDT and the counters CCF, COO, CDC, CRO, GNF, GRG, CRZ), each preset to
' a space-padded buffer that most vendor calls write into. Status_Conferir calls Consultar_Serie
' itself. It then compares the fresh serial, grand total and a hash against encrypted values kept
' in WinPAF.XML, in the folder returned by Registro. Enviar_GdeTotal writes the grand total into
' that file, and Ver_AtoCotepe exports fiscal data for a date range on the models that handle it.
Imports System.Xml

Partial Public Class Alsalia_ECF
    Inherits Alsalia_Funcao
    Implements TalroLioECF

#Region " Variaveis "

    'PAF

#End Region

#Region " Serie do ECF "
    ''' <summary>
    ''' Presets SerieECF to 20 spaces so the vendor call has room to write the serial. An unmatched
    ''' Impressora returns the trimmed padding, an empty string. Only the return value is trimmed;
    ''' SerieECF itself stays padded for most branches.
    ''' </summary>
    Public Function Consultar_Serie() As String Implements TalroLioECF.Consultar_Serie

        'String para a serie
        SerieECF = Space(20)

        'Daruma
        If Me.Impressora = "DARUMA" Then
            iRetorno = rRetornarInformacao_ECF_Daruma("78", SerieECF)

            'Daruma Win 
        ElseIf Me.Impressora = "DARUMA32" Then
            iRetorno = Daruma_FIMFD_RetornaInformacao("78", SerieECF)

            'Bematech
        ElseIf Me.Impressora = "BEMATECH" Then
            Bematech_FI_NumeroSerieMFD(SerieECF)
            ' Only the Bematech result is trimmed and passed through LpNumero before the final
            ' Trim.
            SerieECF = LpNumero(Trim(SerieECF))

            'Epson
        ElseIf Me.Impressora = "EPSON" Then
            EPSON_Obter_Dados_Impressora(SerieECF)

            'DataRegis
        ElseIf Me.Impressora = "DATAREGIS" Then
            ' DataRegis returns the serial as a value, so the padded buffer is replaced rather
            ' than filled.
            SerieECF = DataRegis_LeTexto(CanalSerial, "NumeroSerieECF")

            'Sweda
        ElseIf Me.Impressora = "SWEDA" Then
            ECF_NumeroSerie(SerieECF)

        ElseIf Me.Impressora = "ELGIN" Then
            Elgin_NumeroSerie(SerieECF)

        End If

        Consultar_Serie = Trim(SerieECF)
    End Function

#End Region

#Region " Ato Cotepe "
    ''' <summary>
    ''' Returns True only when the DARUMA32 or ELGIN generator returns 1. Every other branch,
    ''' including BEMATECH, leaves the default False. Inicio and Final are date strings.
    ''' </summary>
    Public Function Ver_AtoCotepe(ByVal Inicio As String, ByVal Final As String) As Boolean Implements TalroLioECF.Ver_AtoCotepe

        Dim Buffer As String
        Dim PathName As String
        Dim ParamNom As String
        Dim valor As String

        'Daruma
        If Me.Impressora = "DARUMA" Then
            'Daruma COM 
        ElseIf Me.Impressora = "DARUMA32" Then
            ' Points the Daruma registry at the PAF folder and sets the AtoCotepe output Path and
            ' Beep before generating, so the export is written to that folder.
            PathName = Registro("Local", "", "PAF", False)
            iRetorno = Daruma_Registry_Path(PathName)
            ParamNom = "AtoCotepe"
            valor = Registro("Local", "", "PAF", False)
            iRetorno = Daruma_Registry_AlterarRegistry("AtoCotepe", "Path", valor)
            iRetorno = Daruma_Registry_AlterarRegistry("AtoCotepe", "Beep", "1")

            ' Both dates are passed through SoNumero before the call; a result other than 1 goes
            ' to RetornoErro.
            iRetorno = Daruma_FIMFD_GerarMFPAF_Data(SoNumero(Inicio), SoNumero(Final))
            If iRetorno = 1 Then
                Ver_AtoCotepe = True
            Else
                RetornoErro()
            End If

            'Bematech
        ElseIf Me.Impressora = "BEMATECH" Then
            'Data Inicial 
            'Data Final 
            'Nome do Arquivo 
            Buffer = Space(512)

            'Complicado o Principio Da Bematech em cima de meses
            While CDate(Inicio) < CDate(Final)
                ' Runs once per day while Inicio is earlier than Final, so Final itself is not
                ' requested. Example: Inicio 01/03 and Final 03/03 give calls for 01/03 and 02/03.
                ' Equal or reversed dates make no call, yet the message below still shows the
                ' 512-space Buffer.
                iRetorno = Bematech_FI_GeraRegistrosCAT52MFDEx("", Inicio, Buffer)
                ' DateAdd yields a Date, which is implicitly converted back into the string Inicio
                ' for the next CDate comparison.
                Inicio = DateAdd(DateInterval.Day, 1, CDate(Inicio))
            End While

            MsgBox("Arquivo gerado com sucesso em: " & Buffer, MsgBoxStyle.Information, "TalroLio")

            'Epson
        ElseIf Me.Impressora = "EPSON" Then

            'DataRegis
        ElseIf Me.Impressora = "DATAREGIS" Then

            'Sweda
        ElseIf Me.Impressora = "SWEDA" Then

            'Elgin
        ElseIf Me.Impressora = "ELGIN" Then
            ' Elgin receives Inicio and Final unchanged, with no SoNumero stripping.
            iRetorno = Elgin_GeraArquivoATO17Binario("", "", Inicio, Final, "", "1", "")
            If iRetorno = 1 Then
                Ver_AtoCotepe = True
            Else
                RetornoErro()
            End If
        End If

    End Function

#End Region

#Region " Grande Total "
    ''' <summary>
    ''' Loads WinPAF.XML and reads the grand total with Daruma code "1" into an 18-character GDT. It
    ''' puts a comma before the last two digits, encrypts the result with Cripto into the first
    ''' Total element, then saves. Returns True whenever no exception is thrown; a missing file or
    ''' missing Total element throws instead.
    ''' </summary>
    Public Function Enviar_GdeTotal() As Boolean Implements TalroLioECF.Enviar_GdeTotal
        Dim XmlDoc As New XmlDocument
        XmlDoc.Load(Registro("Local", "", "PAF", False) & "WinPAF.XML")

        Dim itemNodes As XmlNodeList
        itemNodes = _
            XmlDoc.GetElementsByTagName("Total")

        GDT = Space(18)
        'Supervisor / Grande Total
        Daruma_FIMFD_RetornaInformacao("1", GDT)
        ' Example: "000000000000123456" becomes "0000000000001234,56".
        GDT = Mid(GDT, 1, Len(GDT) - 2) & "," & Right(GDT, 2)

        itemNodes.Item(0).InnerText = Cripto(GDT, True)

        XmlDoc.Save(Registro("Local", "", "PAF", False) & "WinPAF.XML")
        Return True

    End Function

#End Region

#Region " Status "
    ''' <summary>
    ''' Loops while Ligada reports the printer off, asking to retry. No returns False, and Yes waits
    ''' through Tempo(2000) before checking again. If WinPAF.XML is absent, none of the checks run
    ''' and the result stays at its default False. The serial, grand total and hash are then checked
    ''' in that order, and each mismatch returns False.
    ''' </summary>
    Public Function Status_Conferir() As Boolean Implements TalroLioECF.Status_Conferir

        'Mudar dependendo do aplicativo 
        While Not Ligada()
            Resp = MsgBox("A Impressora se encontra DESLIGADA. Tentar novamente ? " & vbCr & vbCr & _
                          "Momento: Antes de enviar a Abertura do Cupom Fiscal.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "TalroLio")

            If Resp = vbNo Then
                MsgBox("Operação cancelada, não foi possivel enviar o comando.", MsgBoxStyle.Information, "TalroLio")
                Status_Conferir = False
                Exit Function
            End If
            Tempo(2000)
        End While

        Dim Serie_ECF, Sorteio_AMD5, Grande, Tot As String
        Sorteio_AMD5 = "0"
        Serie_ECF = "0"
        Tot = "0"
        Dim aConteudo As String = String.Empty
        Dim Gera_XML As String = String.Empty
        Dim LeConteudo As String = String.Empty

        'Verificar o Sorteio o Grande Total e o Serial
        If System.IO.File.Exists(Registro("Local", "", "PAF", False) & "WinPAF.XML") Then
            Dim XmlDoc As New XmlDocument
            XmlDoc.Load(Registro("Local", "", "PAF", False) & "WinPAF.Xml")
            ' Children of the ECF element are read by position: 0 is the serial, 1 the grand total
            ' and 11 the hash. The file's element order must therefore keep this layout.
            Serie_ECF = Cripto(XmlDoc.SelectSingleNode("ECF").ChildNodes(0).InnerText, False)
            Grande = Cripto(XmlDoc.SelectSingleNode("ECF").ChildNodes(1).InnerText, False)
            Sorteio_AMD5 = Cripto(XmlDoc.SelectSingleNode("ECF").ChildNodes(11).InnerText, False)
            XmlDoc = Nothing
            ' Refreshes SerieECF so the comparison below uses the printer's current serial.
            Consultar_Serie()

            If String.Compare(Serie_ECF, SerieECF) <> 0 Then
                MsgBox("O número de sério do ECF não confere com o registro.", MsgBoxStyle.Critical, "TalroLio")
                Status_Conferir = False
                Exit Function
            Else
                Status_Conferir = True
            End If

            'Consultar os ECFS (CRO, CRZ, GDT....)
            CRO = Space(3)
            CRZ = Space(4)
            GDT = Space(18)

            ' Reads the grand total with code "2", whereas Enviar_GdeTotal stores code "1". GDT
            ' then gets the same comma insertion and has VBD subtracted, relying on implicit
            ' string-to-number conversion.
            Daruma_FIMFD_RetornaInformacao("2", GDT)
            Daruma_FIMFD_RetornaInformacao("24", CRZ)
            Daruma_FIMFD_RetornaInformacao("23", CRO)

            'Ajusta o GDT para poder verificar
            GDT = (Mid(GDT, 1, Len(GDT) - 2) & "," & Right(GDT, 2)) - VBD

            'Verificando se o grande é o mesmo, CRZ, CRO e Numero de Serie
            If IsNumeric(Grande) AndAlso CDbl(Grande) = CDbl(GDT) Then
                Status_Conferir = True

            Else

                ' A non-numeric stored total is reported separately from a numeric one that
                ' differs from GDT.
                If IsNumeric(Grande) = False Then
                    MsgBox("Não e valor do Grande Total não confere com o ECF instalado.", MsgBoxStyle.Critical, "TalroLio")
                    Status_Conferir = False
                    Exit Function

                ElseIf CDbl(Grande) <> CDbl(GDT) Then
                    MsgBox("Valor do Grande Total não confere com o ECF instalado.", MsgBoxStyle.Critical, "TalroLio")
                    Status_Conferir = False
                    Exit Function

                Else
                    Status_Conferir = True

                End If

            End If

            'Verificar Sorteio
            'Conferir o Sorteio que foi enviado antes 
            'Conferi o que foi gerado agora. 
            If String.Compare(Sorteio_AMD5, Gera_AMD5(Registro("Local", "", "PAF", False) & "Identifica.TXT")) <> 0 Then
                ' The stored hash must equal Gera_AMD5 of Identifica.TXT in the same folder. As
                ' the last check, this comparison alone decides the final result.
                MsgBox("O número de sério do ECF não confere com o registro.", MsgBoxStyle.Critical, "TalroLio")
                Status_Conferir = False
            Else
                Status_Conferir = True
            End If
        End If


    End Function

#End Region

#Region " Ver Contador "
    ''' <summary>
    ''' Presets each counter to a fixed-width space buffer, fills it from the selected vendor, then
    ''' normalises every counter. Callers read the shared fields; the function's Boolean result is
    ''' never assigned.
    ''' </summary>
    Public Function Ver_Contador() As Boolean Implements TalroLioECF.Ver_Contador

        CCF = Space(6)
        COO = Space(6)
        CDC = Space(4)
        CRO = Space(3)
        GNF = Space(6)
        GRG = Space(6)
        CRZ = Space(4)

        'Daruma
        If Me.Impressora = "DARUMA" Then
            Daruma_FIMFD_RetornaInformacao("24", CRZ)
            Daruma_FIMFD_RetornaInformacao("26", COO)
            Daruma_FIMFD_RetornaInformacao("28", GNF)
            Daruma_FIMFD_RetornaInformacao("30", CCF)
            Daruma_FIMFD_RetornaInformacao("33", GRG)
            Daruma_FIMFD_RetornaInformacao("45", CDC)
            Daruma_FIMFD_RetornaInformacao("23", CRO)
            'Daruma Win
        ElseIf Me.Impressora = "DARUMA32" Then
            Daruma_FIMFD_RetornaInformacao("24", CRZ)
            Daruma_FIMFD_RetornaInformacao("26", COO)
            Daruma_FIMFD_RetornaInformacao("28", GNF)
            Daruma_FIMFD_RetornaInformacao("30", CCF)
            Daruma_FIMFD_RetornaInformacao("33", GRG)
            Daruma_FIMFD_RetornaInformacao("45", CDC)
            Daruma_FIMFD_RetornaInformacao("23", CRO)
            ' Bematech
        ElseIf Me.Impressora = "BEMATECH" Then
            Bematech_FI_NumeroCupom(COO)
            Bematech_FI_NumeroReducoes(CRZ)
            Bematech_FI_ContadorComprovantesCreditoMFD(CDC)
            Bematech_FI_NumeroOperacoesNaoFiscais(GNF)
            Bematech_FI_ContadorRelatoriosGerenciaisMFD(GRG)
            Bematech_FI_ContadorCupomFiscalMFD(CCF)
            Bematech_FI_NumeroIntervencoes(CRO)

            ' Epson
        ElseIf Me.Impressora = "EPSON" Then
            Dim buffer As String
            buffer = Space(100)
            iRetorno = EPSON_Obter_Contadores(buffer)

            If iRetorno = 0 Then
                ' Epson packs the counters in 6-character slices of one buffer, taken only when
                ' the call returns 0: COO 1-6, CRZ 7-12, CRO 13-18, GNF 19-24, CDC 25-30, GRG
                ' 37-42, CCF 43-48.
                COO = Mid(buffer, 1, 6)
                CCF = Mid(buffer, 43, 6)
                CDC = Mid(buffer, 25, 6)
                CRO = Mid(buffer, 13, 6)
                GNF = Mid(buffer, 19, 6)
                GRG = Mid(buffer, 37, 6)
                CRZ = Mid(buffer, 7, 6)
            End If
            'DataRegis
        ElseIf Me.Impressora = "DATAREGIS" Then

            ' DataRegis returns each counter as a value, replacing the preset buffers.
            CCF = DataRegis_LeInteiro(CanalSerial, "CCF")
            CDC = DataRegis_LeInteiro(CanalSerial, "CDC")
            COO = DataRegis_LeInteiro(CanalSerial, "COO")
            CRO = DataRegis_LeInteiro(CanalSerial, "CRO")
            CRZ = DataRegis_LeInteiro(CanalSerial, "CRZ")
            GNF = DataRegis_LeInteiro(CanalSerial, "GNF")
            GRG = DataRegis_LeInteiro(CanalSerial, "GRG")

            'Sweda
        ElseIf Me.Impressora = "SWEDA" Then
            ' Sweda widens the CRO buffer to 4 characters before the call; Elgin does the same.
            CRO = Space(4)
            ECF_ContadorComprovantesCreditoMFD(CDC)
            ECF_NumeroCupom(COO)
            ECF_NumeroReducoes(CRZ)
            ECF_NumeroOperacoesNaoFiscais(GNF)
            ECF_ContadorRelatoriosGerenciaisMFD(GRG)
            ECF_ContadorCupomFiscalMFD(CCF)
            ECF_NumeroIntervencoes(CRO)
        ElseIf Me.Impressora = "ELGIN" Then
            CRO = Space(4)
            Elgin_ContadorCupomFiscalMFD(CCF)
            Elgin_NumeroCupom(COO)
            Elgin_ContadorComprovantesCreditoMFD(CDC)
            Elgin_NumeroIntervencoes(CRO)
            Elgin_NumeroOperacoesNaoFiscais(GNF)
            Elgin_ContadorRelatoriosGerenciaisMFD(GRG)
            Elgin_NumeroReducoes(CRZ)

        End If

        'Outros Contadores
        CCF = LpNumero(Trim(CCF))
        ' Every counter is trimmed and passed through LpNumero whatever the branch. An unmatched
        ' model leaves the space buffers, which trim to empty strings first.
        COO = LpNumero(Trim(COO))
        CDC = LpNumero(Trim(CDC))
        'cro
        CRO = LpNumero(Trim(CRO))
        GNF = LpNumero(Trim(GNF))
        GRG = LpNumero(Trim(GRG))
        CRZ = LpNumero(Trim(CRZ))


    End Function

#End Region

End Class
