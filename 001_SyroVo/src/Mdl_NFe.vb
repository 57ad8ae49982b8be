' Builds NF-e requests, access keys and batch files, sends them through the Sefaz_ functions, and
' files the replies on disk. Nearly every operation follows the same path. It reads its settings
' from the HKCU "nfe" registry key and gets a certificate from SelecionarCertificado. It then
' builds or loads an XML request, sends it, and hands the reply's OuterXml to LedadosXML_fromSTR,
' whose parsed values are read back from vretConsReciNFe. vretConsReciNFe and the field
' lcprotocolo are module-wide state, so NfeDistribuicao depends on the NfeConsultaNFE call it
' makes just before reading them. Replies are saved and sent files are moved into folders under
' the PathPrincipal setting, and most service methods return "#"-joined fields or an exception
' message.
Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Security.Cryptography.X509Certificates
Imports Microsoft.Win32

Module Mdl_NFe
    ''' <summary>
    ''' Path of the reply file saved by the latest successful NfeConsultaNFE. Because it is
    ''' module-level, every caller shares it and it holds only the most recent consultation;
    ''' NfeDistribuicao reads it straight after calling NfeConsultaNFE.
    ''' </summary>
    Dim lcprotocolo As String

    ''' <summary>
    ''' Returns fixed version text; keep it in step with VersaoN, which holds the same characters
    ''' with the dots removed.
    ''' </summary>
    Public Function Versao() As String
        Dim objver As Version = My.Application.Info.Version
        Return "1.0.0.43"
    End Function

    Public Function VersaoN() As String
        Dim objver As Version = My.Application.Info.Version
        Return "10043"

    End Function

    ''' <summary>
    ''' Asks the service for its status and returns "cStat1#xMotivo1" as parsed from the reply, or
    ''' the exception message when any step fails.
    ''' </summary>
    Public Function NfeStatusServico() As String

        Try


            Dim objCertificado As X509Certificate2
            Dim NumSerieCertificadoDigital As String
            Dim XMLStatusServico As String
            Dim Ambiente As Integer
            Dim cUF As Integer

            Dim doc As XmlDocument
            Dim Reg As RegistryKey
            Dim url As String

            ' GetValue gives Nothing for a missing value. Assigned to the Integer fields, Nothing
            ' becomes 0; compared with "" in the check below, Nothing counts as empty.
            Reg = Registry.CurrentUser.OpenSubKey("nfe", True)

            NumSerieCertificadoDigital = Reg.GetValue("NoSerieCertificado")
            url = Reg.GetValue("NfeStatusServico")
            cUF = Reg.GetValue("UnidadeFederadaCodigo")
            Ambiente = Reg.GetValue("Ambiente")

            ' The fixed endpoint is used when the NfeStatusServico setting is missing or empty.
            ' The trailing space is part of the string.
            If url = "" Then url = "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/NfeStatusServico2.asmx "
            ' The request carries only tpAmb, cUF and the STATUS service name, all taken from the
            ' registry values just read.
            XMLStatusServico = "<?xml version=""1.0"" encoding=""UTF-8""?> <consStatServ xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""2.00"">" _
                        & " <tpAmb>" & Ambiente & "</tpAmb><cUF>" & cUF & "</cUF><xServ>STATUS</xServ></consStatServ>  "

            objCertificado = New X509Certificate2()
            objCertificado = SelecionarCertificado(NumSerieCertificadoDigital)
            doc = New XmlDocument()
            doc.LoadXml(XMLStatusServico)

            ' The reply node's OuterXml is parsed into the shared vretConsReciNFe, and the return
            ' line reads its cStat1 and xMotivo1 from there.
            Dim RetConsSit As XmlNode = sefaz_ConsStatServ(cUF, doc, url, objCertificado)
            LedadosXML_fromSTR(RetConsSit.OuterXml)

            Return vretConsReciNFe.cStat1 & "#" & vretConsReciNFe.xMotivo1


        Catch ex As Exception
            ' Callers get a string in every case, so they must check the text, for example for the
            ' "#" separator, to tell a reply from an error.
            Return ex.Message
        End Try

    End Function

    ''' <summary>
    ''' Builds an access key by concatenating fixed-width fields and appending the digit from
    ''' DigitoModulo11 computed over them. Example: cUF "35", a cleaned date "20120510", CNPJ of 14
    ''' digits, modelo 55, serie 1, noNFe 123, tpEmis 1 and codNum 42 give "35" + "1205" + CNPJ +
    ''' "55" + "001" + "000000123" + "1" + "00000042". That is 43 characters, and the digit makes
    ''' 44.
    ''' </summary>
    Public Function ChaveAcessoNFe(ByVal cUF As String, ByVal dtEmissao As String, ByVal cnpjEmissor As String, ByVal modelo As Integer, _
                                   ByVal serie As Integer, ByVal noNFe As Integer, ByVal tpEmis As Integer, ByVal codNum As Integer) As String

        Try
            Dim NumSemDV As String
            ' Substring(2, 4) takes characters 3 to 6 of the cleaned date, so a date of fewer than
            ' 6 characters throws. The D-formats only pad and never cut, so a noNFe above
            ' 999999999 lengthens the key. A CNPJ longer than 14 characters is also left as is by
            ' PadLeft.
            NumSemDV = cUF & Limpatexto(dtEmissao).Substring(2, 4) & Limpatexto(cnpjEmissor).PadLeft(14, "0") & String.Format("{0:D2}", modelo) & String.Format("{0:D3}", serie) & _
                        String.Format("{0:D9}", noNFe) & tpEmis & String.Format("{0:D8}", codNum)
            Return NumSemDV & DigitoModulo11(NumSemDV).ToString
        Catch ex As Exception
            ' Any failure, including the Substring overrun above, yields an empty string instead
            ' of a key.
            Return ""
        End Try


    End Function

    ''' <summary>
    ''' Builds a contingency key from cUF, TpEmis, the 14-character CNPJ, the value as text from
    ''' ConveteNumero padded to 14, two ICMS flags and a two-digit day, then appends the
    ''' DigitoModulo11 digit.
    ''' </summary>
    Public Function ChaveAcessoNFe_Contingencia(ByVal cUF As String, ByVal TpEmis As Integer _
                                                    , ByVal CNPJ As String, ByVal Vlr_NF As Double, ByVal ICMSp As Boolean, _
                                                    ByVal ICMSs As Boolean, ByVal Dia As Integer) As String

        Try
            Dim NumSemDV As String
            ' Each flag becomes "1" when True and "2" when False, so ICMSp True with ICMSs False
            ' writes "12". Dia 5 becomes "05"; a Dia of three digits stays three digits, because
            ' PadLeft never shortens.
            NumSemDV = cUF & TpEmis & Limpatexto(CNPJ).PadLeft(14, "0") & _
                        ConveteNumero(Vlr_NF, 2, False).PadLeft(14, "0") & CStr(IIf(ICMSp, 1, 2)) & CStr(IIf(ICMSs, 1, 2)) & _
                        (Dia).ToString.PadLeft(2, "0")
            Return NumSemDV & DigitoModulo11(NumSemDV).ToString
        Catch ex As Exception
            ' Any exception, for example from ConveteNumero, makes the key an empty string.
            Return ""
        End Try


    End Function

    ''' <summary>
    ''' Looks up a taxpayer by CNPJ, saves the raw reply as retornos\&lt;CNPJ&gt;-ret-Cad.xml and
    ''' returns "xNome#CNPJ#xRegApur" from vretConsReciNFe.infCad. Unlike the status and batch
    ''' methods, it throws on failure instead of returning the message.
    ''' </summary>
    Public Function NfeConsultaCadastro(ByRef UF As String, ByVal CNPJ As String) As String

        Dim objCertificado As X509Certificate2
        Dim numSerieCertificadoDigital As String
        Dim doc As XmlDocument
        Dim Reg As RegistryKey
        Dim url As String

        Try
            Reg = Registry.CurrentUser.OpenSubKey("nfe", True)
            ' ToString on a missing value throws here, and the Catch turns that into a new
            ' Exception that carries only the message.
            numSerieCertificadoDigital = Reg.GetValue("NoSerieCertificado").ToString

            ' The URL comes from the "NfeConsultaNF" setting; an empty or missing value falls back
            ' to the fixed endpoint below.
            url = Reg.GetValue("NfeConsultaNF")
            Dim cUF As Integer = Reg.GetValue("UnidadeFederadaCodigo")
            Dim UF_sigla As String = Reg.GetValue("UnidadeFederada")
            Dim Ambiente As Integer = Reg.GetValue("Ambiente")
            Dim PathPrincipal As String = Reg.GetValue("PathPrincipal")

            If url = "" Then url = "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/CadConsultaCadastro2.asmx"

            CNPJ = Limpatexto(CNPJ)

            Dim strXML As String
            ' The UF argument goes into the request body, while the cUF from the registry is what
            ' is passed to the send call, so the two can differ.
            strXML = "<?xml version=""1.0"" encoding=""utf-8""?>" & _
                            "<ConsCad xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""2.00""><infCons><xServ>CONS-CAD</xServ><UF>" & _
                            UF & _
                            "</UF><CNPJ>" & _
                            Limpatexto(CNPJ) & _
                            "</CNPJ></infCons></ConsCad>"

            objCertificado = New X509Certificate2()
            objCertificado = SelecionarCertificado(numSerieCertificadoDigital)
            doc = New XmlDocument()
            doc.LoadXml(strXML)

            Dim retorno As XmlNode = sefaz_NfeConsultaCadastro(cUF, doc, url, objCertificado)
            LedadosXML_fromSTR(retorno.OuterXml)

            Dim ID As String = CNPJ

            Dim pathNFeT As String
            Dim arquivo As FileStream
            Dim salvando As StreamWriter

            ' CreateDirectory does nothing if the folder already exists, so it can run on every
            ' call. The reply file is named after the cleaned CNPJ and overwritten by
            ' FileMode.Create.
            Directory.CreateDirectory(PathPrincipal & "\nfe\retornos\")
            pathNFeT = PathPrincipal & "\nfe\retornos\" & ID & "-ret-Cad.xml"

            arquivo = New FileStream(pathNFeT, FileMode.Create)
            salvando = New StreamWriter(arquivo, System.Text.Encoding.Default)
            salvando.WriteLine(retorno.OuterXml)
            salvando.Close()

            ' The reply is written to disk before these fields are read, so the file exists even
            ' when infCad has no values.
            Return (vretConsReciNFe.infCad.xNome & "#" & vretConsReciNFe.infCad.CNPJ & "#" & vretConsReciNFe.infCad.xRegApur)


        Catch ex As Exception
            Throw New System.Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Signs the element named by TagXML in the given file, using the certificate whose serial is
    ''' stored in the registry. The result of assinar is turned into a string and then, by implicit
    ''' conversion, into the Boolean return value. NfeInutilizacao and NFeCancelamento then load a
    ''' file under arquivos\assinado whose name ends in "-assinado", so they rely on the signing
    ''' step writing it there.
    ''' </summary>
    Public Function AssinarArquivoXML(ByVal ArqXMLAssinar As String, ByVal TagXML As String) As Boolean

        Dim objCertificado As X509Certificate2
        Dim cert As String


        Try
            Dim Reg As RegistryKey
            Reg = Registry.CurrentUser.OpenSubKey("nfe", True)
            cert = Reg.GetValue("NoSerieCertificado")
            objCertificado = New X509Certificate2()
            objCertificado = SelecionarCertificado(cert)

            Return assinar(ArqXMLAssinar, TagXML, objCertificado).ToString

        Catch ex As Exception
            ' Any failure reaches the caller as a plain Exception carrying only the original
            ' message.
            Throw New System.Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Checks that the schema file and the XML file both exist, showing a message box and returning
    ''' False if either is missing. Otherwise it returns whatever Valida_XML_NFE reports for the
    ''' pair.
    ''' </summary>
    Public Function ValidarArquivoXML(ByVal pathXML As String, ByVal NomeSchema As String) As Boolean

        Dim sPath As String

        Dim Reg As RegistryKey
        Try

            Reg = Registry.CurrentUser.OpenSubKey("nfe", True)
            sPath = Reg.GetValue("PathPrincipal")
            ' NomeSchema is a file name looked up in PathPrincipal\nfe\schemas, for example
            ' "inutNFe_v2.00.xsd" as NfeInutilizacao passes it.
            sPath = sPath & "\nfe\schemas\" & NomeSchema

            If File.Exists(sPath) = False Then
                MsgBox("Schema  " & NomeSchema & " não encontrado!")
                Return False
            End If

            If File.Exists(pathXML) = False Then
                MsgBox("Arquivo XML NÃO encontrado!!")
                Return False
            End If

            ' Exceptions from the registry or from validation are rethrown, not turned into False.
            Return Valida_XML_NFE(pathXML, sPath)

        Catch ex As Exception
            Throw New System.Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Wraps one signed NF-e file in an enviNFe envelope with a 12-digit idLote, writes it to
    ''' lotes\&lt;idLote&gt;-env-lot.xml and returns that path. On any error it shows a message box
    ''' and returns "Falha ao gerar Lote", so callers must compare against that text before using
    ''' the result as a path.
    ''' </summary>
    Public Function NFeGerar_Lote(ByVal IDLOTE As Integer, ByVal pathNFe As String) As String

        Dim xml As New XmlDocument
        Dim strTXTXML As New StringBuilder

        Dim docNFE As New XmlDocument

        Try
            ' The envelope is parsed from text first, so the imported NF-e lands as its last
            ' child, after idLote.
            strTXTXML.Append("<?xml version=""1.0"" encoding=""UTF-8""?>")
            strTXTXML.Append("<enviNFe xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""2.00"">")
            'Não Altera ---------------------------------------------------------------------
            strTXTXML.Append("<idLote>" & String.Format("{0:D12}", IDLOTE) & "</idLote>")
            strTXTXML.Append("</enviNFe>")
            ' With whitespace not preserved, the saved envelope carries no formatting nodes
            ' between elements.
            xml.PreserveWhitespace = False
            xml.LoadXml(strTXTXML.ToString)

            ' With no resolver, Load does not fetch external resources such as DTDs named in the
            ' file.
            docNFE.XmlResolver = Nothing
            docNFE.Load(pathNFe)

            ' ChildNodes(0) is the XML declaration, so index 1 is the root element only when the
            ' file begins with a declaration. Without one, index 1 is missing or is something
            ' other than the NF-e, and the import below fails or embeds the wrong node.
            Dim cNode As XmlNode = docNFE.ChildNodes(1)

            Dim c_element As XmlElement = xml.DocumentElement
            ' ImportNode with deep True copies the whole NF-e subtree into the envelope's
            ' document, which AppendChild requires.
            c_element.AppendChild(xml.ImportNode(cNode, True))

            Dim pathNFeT As String

            Dim arquivo As FileStream
            Dim salvando As StreamWriter

            Dim Reg As RegistryKey
            Dim PathPrincipal As String

            Reg = Registry.CurrentUser.OpenSubKey("nfe", True)

            PathPrincipal = Reg.GetValue("PathPrincipal")

            ' IDLOTE 57 gives "000000000057-env-lot.xml". A lot with the same id overwrites the
            ' earlier file because of FileMode.Create.
            pathNFeT = PathPrincipal & "\nfe\lotes\" & String.Format("{0:D12}", IDLOTE) & "-env-lot.xml"

            Directory.CreateDirectory(PathPrincipal & "\nfe\lotes\\")

            arquivo = New FileStream(pathNFeT, FileMode.Create)
            ' UTF-8 without a byte-order mark, unlike the reply files, which use Encoding.Default.
            salvando = New StreamWriter(arquivo, New System.Text.UTF8Encoding(False))
            salvando.WriteLine(xml.OuterXml)
            salvando.Close()

            Return pathNFeT

        Catch ex As Exception
            MsgBox(ex.Message)
            Return "Falha ao gerar Lote"


        End Try

    End Function

    ''' <summary>
    ''' Builds an enviNFe batch from a ";"-separated list of files by appending their text line by
    ''' line instead of parsing them as XML. The output goes to the same
    ''' lotes\&lt;idLote&gt;-env-lot.xml path as NFeGerar_Lote. After each file is read it is
    ''' renamed, so it cannot be added to a second batch under its old name.
    ''' </summary>
    Public Function NFeGerar_Lote_old(ByVal IDLOTE As Integer, ByVal pathNFe As String) As String

        Dim GArquivoTEMP As StreamWriter = Nothing
        Dim SR As IO.StreamReader = Nothing

        Try

            Dim Reg As RegistryKey
            Dim PathPrincipal As String
            Dim noTempFile() As String


            Reg = Registry.CurrentUser.OpenSubKey("nfe", True)
            PathPrincipal = Reg.GetValue("PathPrincipal")

            Dim strTempXML As New StringBuilder
            Dim strPathFile As String

            ' The doubled backslashes still resolve to one separator on Windows, and
            ' GetDirectoryName below yields the lotes folder to create.
            strPathFile = PathPrincipal & "\\nfe\\lotes\\" & String.Format("{0:D12}", IDLOTE) & "-env-lot.xml"

            Directory.CreateDirectory(IO.Path.GetDirectoryName(strPathFile))
            strTempXML.Append("<?xml version=""1.0"" encoding=""UTF-8""?>")
            strTempXML.Append("<enviNFe xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""2.00"">")
            strTempXML.Append("<idLote>" & String.Format("{0:D12}", IDLOTE) & "</idLote>")

            ' The output file is opened before the loop. If any input fails part-way, the Finally
            ' block closes it holding only what was written, which may be nothing.
            GArquivoTEMP = New StreamWriter(strPathFile)

            '************* Acumulando os pedidos ************
            noTempFile = pathNFe.Split(Convert.ToChar(";"))

            ' Empty entries, such as the one after a trailing ";", are skipped. Missing files get
            ' a message box and are skipped, so the batch is still written without them.
            For j As Integer = 0 To (noTempFile.Length - 1)
                If Not noTempFile(j) = String.Empty Then

                    If (Not File.Exists(noTempFile(j))) Then
                        MsgBox("Arquivo NF-e Inexistente" & noTempFile(j), MsgBoxStyle.OkOnly, "NF-e")
                    Else
                        SR = New IO.StreamReader(noTempFile(j))
                        While Not SR.EndOfStream
                            ' Every line read has its first 38 characters dropped, not just the
                            ' first line, and any line shorter than 38 characters throws and sends
                            ' control to the Catch.
                            strTempXML.Append(SR.ReadLine.Remove(0, 38))
                        End While
                        SR.Close()

                        ' The file is renamed by replacing "assinado.xml" in its path with
                        ' "<idLote>-env-lot.xml"; a path without that text gives the same name and
                        ' Move throws.
                        File.Move(noTempFile(j), noTempFile(j).Replace("assinado.xml", String.Format("{0:D12}", IDLOTE) & "-env-lot.xml"))

                    End If
                End If

            Next
            strTempXML.Append("</enviNFe>")
            GArquivoTEMP.WriteLine(strTempXML)
            GArquivoTEMP.Close()

            Return strPathFile

        Catch ex As Exception
            MsgBox("Erro inesperado ao tentar gerar arquivo de Lote. " & ex.Message, MsgBoxStyle.OkOnly, "NF-e")
            ' The failure text includes the 12-digit lot id, for example "Falha ao gerar
            ' Lote000000000057".
            Return "Falha ao gerar Lote" & String.Format("{0:D12}", IDLOTE)

        Finally
            ' Close runs again here after the normal Close calls, which is harmless for these
            ' readers and writers.
            If SR IsNot Nothing Then SR.Close()
            If GArquivoTEMP IsNot Nothing Then GArquivoTEMP.Close()
        End Try


    End Function

    ''' <summary>
    ''' Sends a batch file, saves the reply in retornos as &lt;receipt&gt;-rec.xml, moves the batch
    ''' into lotes\transmitidos and returns "cStat1#xMotivo1#nRec1". Any exception's message is
    ''' returned in place of those fields.
    ''' </summary>
    Public Function NfeEnviarLote(ByVal pathXML As String) As String

        Try
            Dim certNFe As X509Certificate2
            Dim docXML As XmlDocument
            Dim Reg As RegistryKey
            Dim strCert As String
            Dim UrlNFe As String
            Dim idLote As String
            Dim nomArqRec As String
            Dim pathRetRec As String

            Dim arquivo As FileStream
            Dim salvando As StreamWriter
            Dim nomeArq As String
            Dim PathPrincipal As String
            Dim cUF As Integer
            Dim retEnvLote As XmlNode

            Reg = Registry.CurrentUser.OpenSubKey("nfe", True)
            ' ToString throws when the certificate setting is missing; the message is returned by
            ' the Catch.
            strCert = Reg.GetValue("NoSerieCertificado").ToString
            UrlNFe = Reg.GetValue("NfeRecepcao")
            cUF = Reg.GetValue("UnidadeFederadaCodigo")
            PathPrincipal = Reg.GetValue("PathPrincipal")
            certNFe = New X509Certificate2()
            certNFe = SelecionarCertificado(strCert)
            docXML = New XmlDocument
            'carrega arquivo XML de envio

            docXML.XmlResolver = Nothing
            docXML.Load(pathXML)
            ' The file is sent as loaded; nothing here signs or validates it, so that must be done
            ' first.
            retEnvLote = Sefaz_NfeRecepcao(cUF, docXML, UrlNFe, certNFe)

            LedadosXML_fromSTR(retEnvLote.OuterXml)

            ' The receipt number from the parsed reply names both the reply file and the moved
            ' batch.
            idLote = vretConsReciNFe.nRec1

            ' Comparing a String with Nothing using = treats Nothing and "" alike, so an empty
            ' receipt also falls back to the batch file's name.
            If (idLote = Nothing) Then
                idLote = Path.GetFileNameWithoutExtension(pathXML)
            End If

            nomArqRec = idLote + "-rec.xml"

            ' The reply is saved in nfe\retornos, which is created when missing.
            Directory.CreateDirectory(PathPrincipal & "\nfe\retornos\")
            pathRetRec = PathPrincipal & "\nfe\retornos\" & nomArqRec

            ' FileMode.Create replaces an earlier reply with the same receipt name.
            arquivo = New FileStream(pathRetRec, FileMode.Create)
            salvando = New StreamWriter(arquivo, System.Text.Encoding.Default)
            salvando.WriteLine(retEnvLote.OuterXml)
            salvando.Close()

            nomeArq = Path.GetFileNameWithoutExtension(pathXML)

            Directory.CreateDirectory(PathPrincipal & "\nfe\lotes\transmitidos\")

            ' A batch "000000000057-env-lot" with receipt "351000000000001" becomes
            ' "000000000057-env-lot-nRec351000000000001.xml". With no receipt, the file name
            ' itself is used, giving "...-nRec000000000057-env-lot.xml".
            Dim arqganha As String = PathPrincipal & "\nfe\lotes\transmitidos\" _
                      & nomeArq & "-nRec" & idLote & ".xml"

            ' This runs after the batch was sent and its reply saved. An earlier copy with the
            ' same name is deleted first so File.Move cannot fail on an existing target.
            If File.Exists(arqganha) Then File.Delete(arqganha)
            File.Move(pathXML, arqganha)

            ' The move runs before the return, so a failed move returns its error message even
            ' though the reply file was already saved.
            Return vretConsReciNFe.cStat1 & "#" & vretConsReciNFe.xMotivo1 & "#" & vretConsReciNFe.nRec1

        Catch ex As Exception
            Return ex.Message
        End Try

    End Function

    ''' <summary>
    ''' Asks for the result of a batch by its receipt number, saves the reply as
    ''' retornos\&lt;nRec1&gt;-pro-rec.xml and returns seven "#"-joined fields. Any exception's
    ''' message is returned instead.
    ''' </summary>
    Public Function NFeRetRecepcao(ByVal NumRecibo As String) As String

        Try

            Dim certNFe As X509Certificate2
            Dim strCert As String
            Dim strTempRetLote As String
            Dim cUF As Integer
            Dim cRetLote As XmlDocument
            Dim Reg As RegistryKey
            Dim UrlRetLote As String
            Dim nomeArqPro As String
            Dim PathPrincipal As String

            Dim arquivo As FileStream
            Dim salvando As StreamWriter
            Dim retConsRecibo As XmlNode
            Dim Ambiente As Integer


            Reg = Registry.CurrentUser.OpenSubKey("nfe", True)
            strCert = Reg.GetValue("NoSerieCertificado").ToString
            UrlRetLote = Reg.GetValue("NfeRetRecepcao").ToString
            cUF = Reg.GetValue("UnidadeFederadaCodigo")
            Ambiente = Reg.GetValue("Ambiente")
            PathPrincipal = Reg.GetValue("PathPrincipal")

            ' The request holds only tpAmb from the registry and the receipt number as given.
            strTempRetLote = "<?xml version=""1.0"" encoding=""UTF-8""?>" _
                    & "<consReciNFe xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""2.00"" > <tpAmb>" _
                    & Ambiente.ToString _
                   & "</tpAmb><nRec>" & NumRecibo _
                   & "</nRec></consReciNFe>"

            certNFe = New X509Certificate2()
            certNFe = SelecionarCertificado(strCert)
            cRetLote = New XmlDocument
            cRetLote.LoadXml(strTempRetLote)
            retConsRecibo = Sefaz_NfeRetRecepcao(cUF, cRetLote, UrlRetLote, certNFe)
            LedadosXML_fromSTR(retConsRecibo.OuterXml)

            ' The file name comes from the reply's nRec1, not from NumRecibo, so an empty nRec1
            ' gives a file named just "-pro-rec.xml".
            nomeArqPro = vretConsReciNFe.nRec1

            Directory.CreateDirectory(PathPrincipal & "\nfe\retornos\")

            Dim pathRetProc As String = PathPrincipal & "\nfe\retornos\" & nomeArqPro & "-pro-rec.xml"

            arquivo = New FileStream(pathRetProc, FileMode.Create)
            salvando = New StreamWriter(arquivo, System.Text.Encoding.Default)
            salvando.WriteLine(retConsRecibo.OuterXml)
            salvando.Close()
            ' The first field is cStat when it is not equal to Nothing, otherwise cStat1. IIf
            ' evaluates both values before choosing, and the result is an Object that & turns into
            ' text.
            Return IIf(Not (vretConsReciNFe.cStat = Nothing), vretConsReciNFe.cStat, vretConsReciNFe.cStat1) & "#" & vretConsReciNFe.xMotivo1 & "#" _
                      & vretConsReciNFe.chNFe & "#" & vretConsReciNFe.nRec1 & "#" & vretConsReciNFe.dhRecbto & "#" & vretConsReciNFe.nProt & "#" & vretConsReciNFe.xMotivo

        Catch ex As Exception
            Return ex.Message

        End Try


    End Function

    ''' <summary>
    ''' Consults one NF-e by its key, saves the reply as retornos\&lt;nProt&gt;-pro-rec.xml, sets
    ''' lcprotocolo to that path and returns "cStat1#xMotivo1#dhRecbto#nProt". Any exception's
    ''' message is returned instead.
    ''' </summary>
    Public Function NfeConsultaNFE(ByVal numChave As String) As String

        Try
            Dim certNFe As X509Certificate2
            Dim strCert As String
            Dim strTempRetLote As String
            Dim cUF As Integer
            Dim cRetLote As XmlDocument
            Dim Reg As RegistryKey
            Dim UrlConsultaProtocolo As String
            Dim nomeArqPro As String
            Dim PathPrincipal As String
            Dim arquivo As FileStream
            Dim salvando As StreamWriter
            Dim retConsProtocolo As XmlNode
            Dim Ambiente As Integer

            Dim Versao As String

            ' Clearing the field first means the File.Exists check in NfeDistribuicao fails
            ' whenever this call fails before saving.
            lcprotocolo = Nothing
            Reg = Registry.CurrentUser.OpenSubKey("nfe", True)
            UrlConsultaProtocolo = Reg.GetValue("NfeConsultaProtocolo").ToString

            cUF = Reg.GetValue("UnidadeFederadaCodigo")
            Ambiente = Reg.GetValue("Ambiente")
            PathPrincipal = Reg.GetValue("PathPrincipal")

            ' Prefixing "" turns a missing value (Nothing) into an empty string instead of
            ' throwing.
            strCert = "" & Reg.GetValue("NoSerieCertificado")
            Versao = "2.01" 'Consulta envio por chave ainda esta especificado na versão 2.01

            strTempRetLote = "<?xml version=""1.0"" encoding=""UTF-8""?>" _
                    & "<consSitNFe xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""" _
                    & Versao _
                    & """ > <tpAmb>" _
                    & Ambiente.ToString _
                   & "</tpAmb><xServ>CONSULTAR</xServ><chNFe>" & numChave _
                   & "</chNFe></consSitNFe>"

            certNFe = New X509Certificate2()
            certNFe = SelecionarCertificado(strCert)
            cRetLote = New XmlDocument
            cRetLote.LoadXml(strTempRetLote)
            ' This request uses version "2.01", unlike the "2.00" of the other requests, and the
            ' version is also passed to the send call.
            retConsProtocolo = Sefaz_NfeConsultaNFE(cUF, cRetLote, UrlConsultaProtocolo, certNFe, Versao)
            LedadosXML_fromSTR(retConsProtocolo.OuterXml)

            ' The reply file is named after the protocol number, so two consultations returning
            ' the same nProt overwrite each other's file.
            nomeArqPro = vretConsReciNFe.nProt

            Directory.CreateDirectory(PathPrincipal & "\nfe\retornos\")

            Dim pathRetProc As String = PathPrincipal & "\nfe\retornos\" & nomeArqPro & "-pro-rec.xml"

            arquivo = New FileStream(pathRetProc, FileMode.Create)
            salvando = New StreamWriter(arquivo, System.Text.Encoding.Default)
            salvando.WriteLine(retConsProtocolo.OuterXml)
            salvando.Close()

            ' This is set only after the reply file is written. It is cleared at the start, so a
            ' failed consultation leaves it empty.
            lcprotocolo = pathRetProc

            Return vretConsReciNFe.cStat1 & "#" & vretConsReciNFe.xMotivo1 & "#" & vretConsReciNFe.dhRecbto & "#" & vretConsReciNFe.nProt
        Catch ex As Exception
            Return ex.Message
        End Try

    End Function

    ''' <summary>
    ''' Voids a range of NF-e numbers. It writes an unsigned inutNFe file, signs it, validates the
    ''' signed copy, sends it, saves the reply and returns "cStat#xMotivo#nProt#dhRecbto#chNFe". On
    ''' any failure it returns an error text instead.
    ''' </summary>
    Public Function NfeInutilizacao(ByVal ano As Integer, ByVal nNFIni As String, ByVal nNFFin As String, ByVal xJust As String) As String

        Dim Erro As String = String.Empty
        ' A justification under 15 characters returns at once, with no registry read, file or
        ' network call.
        If xJust.Length < 15 Then
            Erro = "A justificativa deve ter no mínimo 15 caracteres."
        Else

            Dim objCertificado As X509Certificate2
            Dim cert As String
            Dim cUF As Integer
            Dim Reg As RegistryKey
            Dim Modelo As Integer
            Dim url As String
            Dim arquivo As FileStream
            Dim pathNFE As String
            Dim PathPrincipal As String
            Dim chaveUnica As String
            Dim Ambiente As Integer
            Dim salvando As StreamWriter
            Dim arqINux As String
            Dim salvIUx As StreamWriter
            Dim doc As XmlDocument
            Dim arquivoInu As FileStream
            Dim retInuNfe As XmlNode
            Dim pathRetInut As String
            Dim Serie As Integer
            Dim CNPJ As String
            Reg = Registry.CurrentUser.OpenSubKey("nfe", True)
            cert = Reg.GetValue("NoSerieCertificado").ToString
            url = Reg.GetValue("NfeInutilizacao").ToString
            cUF = Reg.GetValue("UnidadeFederadaCodigo")
            Ambiente = Reg.GetValue("Ambiente")
            Modelo = Reg.GetValue("Modelo")
            Serie = Reg.GetValue("Serie")
            CNPJ = Reg.GetValue("CNPJ")
            PathPrincipal = Reg.GetValue("PathPrincipal")
            ' The key is closed here because nothing later in this method reads the registry.
            Reg.Close()

            ' The key joins cUF, a two-character year from CortaTextoEsquerda, the 14-character
            ' CNPJ, modelo D2, serie D3 and both numbers D9. For example 35, "12", CNPJ, 55, 1, 10
            ' and 20 give "35" + "12" + CNPJ + "55" + "001" + "000000010" + "000000020". The
            ' Convert.ToInt32 calls sit outside the inner Try, so a non-numeric number throws
            ' straight to the caller.
            chaveUnica = cUF & CortaTextoEsquerda(ano, 2) & Limpatexto(CNPJ).PadLeft(14, "0") & _
                                String.Format("{0:D2}", Convert.ToInt32(Modelo)) & String.Format("{0:D3}", Convert.ToInt32(Serie)) & _
                                String.Format("{0:D9}", Convert.ToInt32(nNFIni)) & String.Format("{0:D9}", Convert.ToInt32(nNFFin))

            objCertificado = New X509Certificate2()
            objCertificado = SelecionarCertificado(cert)

            ' The arquivos folder is not created here, so FileStream throws if it does not already
            ' exist.
            arqINux = PathPrincipal & "\nfe\arquivos\" & chaveUnica & "-ped-inu.xml"

            ' The writer is opened before the Try, so the Catch below can close it.
            arquivo = New FileStream(arqINux, FileMode.Create)
            salvIUx = New StreamWriter(arquivo, System.Text.Encoding.Default)

            Try
                'gera arquivo inutilização (completo - não assinado)

                salvIUx.WriteLine("<?xml version=""1.0"" encoding=""UTF-8""?>")
                salvIUx.WriteLine("<inutNFe xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""2.00"">")
                salvIUx.WriteLine("<infInut Id=""ID" & chaveUnica & """>")
                salvIUx.WriteLine("<tpAmb>" & Ambiente.ToString & "</tpAmb>")
                salvIUx.WriteLine("<xServ>INUTILIZAR</xServ>")
                salvIUx.WriteLine("<cUF>" & cUF.ToString & "</cUF>")
                salvIUx.WriteLine("<ano>" & CortaTextoEsquerda(ano, 2) & "</ano>")
                salvIUx.WriteLine("<CNPJ>" & Limpatexto(CNPJ) & "</CNPJ>")
                salvIUx.WriteLine("<mod>" & String.Format("{0:D2}", Convert.ToInt32(Modelo)) & "</mod>")
                salvIUx.WriteLine("<serie>" & Serie.ToString & "</serie>")
                salvIUx.WriteLine("<nNFIni>" & nNFIni & "</nNFIni>")
                salvIUx.WriteLine("<nNFFin>" & nNFFin & "</nNFFin>")
                'Consistir xJust - Minimo 15 caracteres
                salvIUx.WriteLine("<xJust>" & Limpatexto(xJust) & "</xJust>")
                salvIUx.WriteLine("</infInut>" & "</inutNFe>")
                salvIUx.Close()

                ' The Boolean result is ignored; what matters is the signed file that the next
                ' line expects under arquivos\assinado.
                AssinarArquivoXML(arqINux, "infInut")
                pathNFE = PathPrincipal & "\nfe\arquivos\assinado\" & chaveUnica & "-ped-inu-assinado.xml"

                'Validar Arquivo 
                If ValidarArquivoXML(pathNFE, "inutNFe_v2.00.xsd") Then
                    ' ValidarArquivoXML has already returned False with a message box if this file
                    ' is missing, so this branch is reached only when validation passed.
                    If File.Exists(pathNFE) Then
                        doc = New XmlDocument
                        doc.XmlResolver = Nothing
                        doc.Load(pathNFE)
                        ' The signed document is sent and the reply is saved as
                        ' retornos\<key>-Inut.xml before it is parsed.
                        retInuNfe = Sefaz_NfeInutilizacao(cUF, doc, url, objCertificado)
                        Directory.CreateDirectory(PathPrincipal & "\nfe\retornos\")
                        pathRetInut = PathPrincipal & "\nfe\retornos\" & chaveUnica & "-Inut.xml"
                        arquivoInu = New FileStream(pathRetInut, FileMode.Create)
                        salvando = New StreamWriter(arquivoInu, System.Text.Encoding.Default)
                        salvando.WriteLine(retInuNfe.OuterXml)
                        salvando.Close()
                        LedadosXML_fromSTR(retInuNfe.OuterXml)

                        ' Unlike NfeEnviarLote, the status uses cStat when it is not equal to
                        ' Nothing and falls back to cStat1, and the motive is xMotivo.
                        Return IIf(Not vretConsReciNFe.cStat = Nothing, vretConsReciNFe.cStat, vretConsReciNFe.cStat1) & "#" & vretConsReciNFe.xMotivo & "#" & vretConsReciNFe.nProt & "#" & vretConsReciNFe.dhRecbto & "#" & vretConsReciNFe.chNFe

                    Else
                        Erro = "Arquivo assinado não localizado." & pathNFE
                        MsgBox(Erro, MsgBoxStyle.Critical, "NF-e")
                    End If

                Else
                    ' A failed validation returns this text without sending anything.
                    Erro = "Erros Durante Validação!"
                End If

            Catch ex As Exception
                ' Closing an already closed StreamWriter does nothing, so this is harmless when
                ' the failure comes after the normal Close.
                salvIUx.Close()
                MsgBox(ex.Message)
                Erro = ex.Message
            End Try

        End If
        Return Erro

    End Function

    ''' <summary>
    ''' Joins an authorized protocol to an NF-e file that was already sent. It needs
    ''' arquivos\enviado\NFE&lt;key&gt;.xml, then calls NfeConsultaNFE, which must save a reply file
    ''' and leave cStat 100 in vretConsReciNFe, before NfeprotocolarNFE is called.
    ''' </summary>
    Public Function NfeDistribuicao(ByVal ChaveNFE As String) As String

        Dim PathNfe As String

        Try
            Dim Reg As RegistryKey
            Dim PathPrincipal As String

            Reg = Registry.CurrentUser.OpenSubKey("nfe", True)

            PathPrincipal = Reg.GetValue("PathPrincipal")

            ' For a key "3512...", the file expected is
            ' PathPrincipal\nfe\arquivos\enviado\NFE3512....xml.
            PathNfe = PathPrincipal & "\nfe\arquivos\enviado\NFE" & ChaveNFE & ".xml"

            If Not File.Exists(PathNfe) Then
                Return "Arquivo de NF-e não localizado."
            End If

            ' The consultation's return text is only written to the console. What matters is the
            ' side effect on lcprotocolo and vretConsReciNFe that the next checks read.
            Console.WriteLine(NfeConsultaNFE(ChaveNFE))

            ' File.Exists returns False for Nothing, so a consultation that failed before saving
            ' lands here.
            If Not File.Exists(lcprotocolo) Then
                Return "Arquivo de processamento não encontrado. Consulte o processamento do lote."
            End If

            ' Only cStat 100 proceeds; any other value, including one from an empty reply, returns
            ' this message.
            If Not vretConsReciNFe.cStat = 100 Then
                Return "Protocolo Não autorizado. Consulte o processamento do lote."
            End If

            Return NfeprotocolarNFE(PathNfe, lcprotocolo)


        Catch ex As Exception
            Return ex.Message
        End Try

    End Function

    ''' <summary>
    ''' Checks that both the CC-e file and its protocol file exist, then returns NfeprotocolarCCe's
    ''' result. Missing files return messages, and exceptions return their message.
    ''' </summary>
    Public Function NfeDistribuicao_CCE(ByVal PatchXML As String, ByVal PatchProt As String) As String

        Try
            If Not File.Exists(PatchXML) Then
                Return "Arquivo de CC-e não localizado."
            End If

            If Not File.Exists(PatchProt) Then
                Return "Arquivo de processamento não encontrado. Consulte o processamento do lote."
            End If

            Return NfeprotocolarCCe(PatchXML, PatchProt)

        Catch ex As Exception
            Return ex.Message
        End Try

    End Function

    ''' <summary>
    ''' Cancels an NF-e. It writes an unsigned cancNFe file, signs infCanc, loads the signed copy,
    ''' sends it, saves the reply as retornos\&lt;key&gt;-can.xml and returns
    ''' "cStat#xMotivo#nProt#dhRecbto#chNFe". Any failure returns the exception message.
    ''' </summary>
    Public Function NFeCancelamento(ByVal NumChave As String, ByVal NumProtocolo As String, ByVal Motivo As String) As String

        Dim objCertificado As X509Certificate2
        Dim cert As String
        Dim cUF As Integer
        Dim Reg As RegistryKey
        Dim doc As XmlDocument
        Dim url As String
        Dim arquivoCan As FileStream
        Dim PathPrincipal As String
        Dim Ambiente As Integer
        Dim salvando As StreamWriter
        Dim retCanNfe As XmlNode
        Dim CaminhoCan As String
        Dim arquivo As FileStream
        Dim salvarCan As StreamWriter
        Try

            Reg = Registry.CurrentUser.OpenSubKey("nfe", True)

            ' A missing certificate or URL setting throws on ToString; the message is returned by
            ' the Catch.
            cert = Reg.GetValue("NoSerieCertificado").ToString
            url = Reg.GetValue("NfeCancelamento").ToString
            cUF = Reg.GetValue("UnidadeFederadaCodigo")
            Ambiente = Reg.GetValue("Ambiente")
            PathPrincipal = Reg.GetValue("PathPrincipal")

            objCertificado = New X509Certificate2()
            objCertificado = SelecionarCertificado(cert)

            'Cria arquivo(Incialmente nao assinado e completo)
            CaminhoCan = PathPrincipal & "\\nfe\\arquivos\\" & "canc-" & NumProtocolo & "-" & NumChave & ".xml"
            ' The file name joins protocol and key, for example "canc-<protocol>-<key>.xml". The
            ' arquivos folder is not created here and must already exist.
            arquivo = New FileStream(CaminhoCan, FileMode.Create)
            salvarCan = New StreamWriter(arquivo, System.Text.Encoding.Default)
            salvarCan.WriteLine("<?xml version=""1.0"" encoding=""UTF-8""?>")
            salvarCan.WriteLine("<cancNFe xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""2.00"">")
            salvarCan.WriteLine("<infCanc Id=""ID" & NumChave & """>")
            salvarCan.WriteLine("<tpAmb>" & Ambiente.ToString & "</tpAmb>")
            salvarCan.WriteLine("<xServ>CANCELAR</xServ>")
            salvarCan.WriteLine("<chNFe>" & NumChave & "</chNFe>")
            salvarCan.WriteLine("<nProt>" & NumProtocolo & "</nProt>")
            ' The justification is cleaned by Limpatexto and then cut to 250 characters by
            ' CortaTexto before it is written.
            salvarCan.WriteLine("<xJust>" & CortaTexto(Limpatexto(Motivo), 250) & "</xJust>")
            salvarCan.WriteLine("</infCanc>" & "</cancNFe>")
            salvarCan.Close()

            'Assina arquivo
            AssinarArquivoXML(CaminhoCan, "infCanc")

            'Carrega Arquivo Assinado
            doc = New XmlDocument
            doc.XmlResolver = Nothing
            ' The path must match the file the signing step writes, with "assinado\" added and
            ' "-assinado" before ".xml"; otherwise Load throws.
            doc.Load(PathPrincipal & "\\nfe\\arquivos\\" & "assinado\\canc-" & NumProtocolo & "-" & NumChave & "-assinado.xml")

            retCanNfe = Sefaz_NfeCancelamento(cUF, doc, url, objCertificado)

            Dim pathRetCA As String

            Directory.CreateDirectory(PathPrincipal & "\nfe\retornos\")
            ' A second cancellation reply for the same key overwrites this file.
            pathRetCA = PathPrincipal & "\nfe\retornos\" & NumChave & "-can.xml"
            arquivoCan = New FileStream(pathRetCA, FileMode.Create)
            salvando = New StreamWriter(arquivoCan, System.Text.Encoding.Default)
            salvando.WriteLine(retCanNfe.OuterXml)
            salvando.Close()
            LedadosXML_fromSTR(retCanNfe.OuterXml)

            Return IIf(Not vretConsReciNFe.cStat = Nothing, vretConsReciNFe.cStat, vretConsReciNFe.cStat1) & "#" & vretConsReciNFe.xMotivo &
                "#" & vretConsReciNFe.nProt & "#" & vretConsReciNFe.dhRecbto & "#" & vretConsReciNFe.chNFe

        Catch ex As Exception
            Return ex.Message
        End Try

    End Function

    ''' <summary>
    ''' Opens the current user's personal certificate store and shows the selection dialog. It
    ''' returns "name|serial|notBefore|notAfter|" for the chosen certificate, or Nothing when the
    ''' user cancels or an error occurs.
    ''' </summary>
    Public Function Selecionar_Certificado() As String

        Dim objCertificado As X509Certificate2
        Dim store As X509Store
        Dim Relacao As X509Certificate2Collection
        Try

            objCertificado = New X509Certificate2()
            store = New X509Store("My", StoreLocation.CurrentUser)
            store.Open(OpenFlags.OpenExistingOnly)
            Relacao = New X509Certificate2Collection

            ' SingleSelection lets the user pick at most one certificate, so only Item(0) is read.
            Relacao = X509Certificate2UI.SelectFromCollection(store.Certificates, "Certificado(s) Digital(is) disponível(is)", "Selecione o certificado digital para uso no aplicativo", X509SelectionFlag.SingleSelection)

            If Relacao.Count > 0 Then
                ' The trailing "|" means Split("|") gives five parts with an empty last one, for
                ' example "name|01AB|start|end|".
                Return Relacao.Item(0).GetNameInfo(X509NameType.DnsName, False).ToString & _
                    "|" & Relacao.Item(0).SerialNumber.ToString & "|" & Relacao.Item(0).NotBefore.ToString & "|" & _
                     Relacao.Item(0).NotAfter.ToString & "|"
            Else
                Return Nothing
            End If

        Catch ex As Exception

            MsgBox(ex.Message)

            Return Nothing

        Finally
            ' store is still Nothing if the X509Store constructor failed, so the check stops Close
            ' from throwing inside Finally.
            If store IsNot Nothing Then store.Close()
        End Try

    End Function

    ''' <summary>
    ''' Finds certificates in the current user's personal store whose subject name contains
    ''' NomeCert. It returns the first match in the same "name|serial|notBefore|notAfter|" form as
    ''' Selecionar_Certificado, or Nothing if none matches or an error occurs.
    ''' </summary>
    Public Function BuscaCertificadoNome(ByVal NomeCert As String) As String

        Dim objCertificado As New X509Certificate2
        Dim store As New X509Store("My", StoreLocation.CurrentUser)
        Dim certCollection As New X509Certificate2Collection
        Dim certCollection1 As New X509Certificate2Collection
        Dim certCollection2 As New X509Certificate2Collection

        Try
            objCertificado = New X509Certificate2()

            store = New X509Store("My", StoreLocation.CurrentUser)
            store.Open(OpenFlags.OpenExistingOnly)
            certCollection = store.Certificates

            ' With validOnly False, expired or untrusted certificates also match, and when several
            ' match the first in the collection wins.
            certCollection1 = certCollection.Find(X509FindType.FindBySubjectName, NomeCert, False)

            If certCollection1.Count = 0 Then
                Return Nothing
            End If

            objCertificado = certCollection1.Item(0)

            Return objCertificado.GetNameInfo(X509NameType.DnsName, False).ToString & _
                    "|" & objCertificado.SerialNumber.ToString & "|" & objCertificado.NotBefore.ToString & "|" & _
                     objCertificado.NotAfter.ToString & "|"

        Catch ex As Exception
            MsgBox(ex.Message)
            Return Nothing
        Finally
            ' Close runs on every path, including the early Return of Nothing.
            store.Close()
        End Try

    End Function

    ''' <summary>
    ''' Same as BuscaCertificadoNome, but matches on the certificate serial number and returns the
    ''' first certificate found.
    ''' </summary>
    Public Function BuscaCertificadoSerie(ByVal SerieCert As String) As String

        Dim objCertificado As New X509Certificate2
        Dim store As New X509Store("My", StoreLocation.CurrentUser)
        Dim certCollection As New X509Certificate2Collection
        Dim certCollection1 As New X509Certificate2Collection
        Dim certCollection2 As New X509Certificate2Collection

        Try
            objCertificado = New X509Certificate2()

            store = New X509Store("My", StoreLocation.CurrentUser)
            store.Open(OpenFlags.OpenExistingOnly)
            certCollection = store.Certificates

            ' FindBySerialNumber compares against the serial as given, so the caller passes the
            ' serial text, for example as returned by Selecionar_Certificado.
            certCollection1 = certCollection.Find(X509FindType.FindBySerialNumber, SerieCert, False)

            If certCollection1.Count = 0 Then
                Return Nothing
            End If

            objCertificado = certCollection1.Item(0)

            Return objCertificado.GetNameInfo(X509NameType.DnsName, False).ToString & _
                    "|" & objCertificado.SerialNumber.ToString & "|" & objCertificado.NotBefore.ToString & "|" & _
                     objCertificado.NotAfter.ToString & "|"

        Catch ex As Exception
            MsgBox(ex.Message)
            Return Nothing
        Finally
            store.Close()
        End Try

    End Function

    ''' <summary>
    ''' Hands the text to the shell, which opens it with whatever program is associated with it.
    ''' </summary>
    Public Sub AbrirURL(ByVal URL As String)

        Process.Start(URL)

    End Sub

    ''' <summary>
    ''' Sends a signed event file, saves the accent-stripped reply in CCE\retornos, moves the sent
    ''' file into CCE\lotes\transmitidos and returns seven "#"-joined fields. Any exception's
    ''' message is returned instead.
    ''' </summary>
    Public Function NfeEnviarCCE(ByVal pathXML As String) As String

        Try
            Dim certNFe As X509Certificate2
            Dim docXML As XmlDocument
            Dim Reg As RegistryKey
            Dim strCert As String
            Dim UrlNFe As String
            Dim idLote As String
            Dim nomArqRec As String

            Dim arquivo As FileStream
            Dim salvando As StreamWriter
            Dim nomeArq As String
            Dim PathPrincipal As String
            Dim cUF As Integer
            Dim retEnvLote As XmlNode
            Dim Ambiente As Short

            Reg = Registry.CurrentUser.OpenSubKey("nfe", True)
            strCert = Reg.GetValue("NoSerieCertificado")
            UrlNFe = Reg.GetValue("NfeRecepcaoEvento")
            cUF = Reg.GetValue("UnidadeFederadaCodigo")
            PathPrincipal = Reg.GetValue("PathPrincipal")
            Ambiente = Reg.GetValue("Ambiente")

            ' With no URL setting, Ambiente 2 selects one fixed endpoint and every other value
            ' selects the other.
            If UrlNFe = "" Then
                If Ambiente = 2 Then
                    UrlNFe = "https://homologacao.nfe.fazenda.sp.gov.br/eventosWEB/services/RecepcaoEvento.asmx"
                Else
                    UrlNFe = "https://nfe.fazenda.sp.gov.br/eventosWEB/services/RecepcaoEvento.asmx"
                End If
            End If

            certNFe = New X509Certificate2()
            certNFe = SelecionarCertificado(strCert)

            docXML = New XmlDocument
            'carrega arquivo XML de envio
            docXML.XmlResolver = Nothing
            docXML.Load(pathXML)

            ' The parsed fields come from the original reply, while the copy saved to disk goes
            ' through retiraAcentos first.
            retEnvLote = Sefaz_NfeRecepcaoEvento(cUF, docXML, UrlNFe, certNFe)

            LedadosXML_fromSTR(retEnvLote.OuterXml)
            Dim strXML As String


            strXML = retiraAcentos(retEnvLote.OuterXml)

            ' The saved files are named after the reply's nProt, falling back to the input file's
            ' name when nProt is empty or Nothing.
            idLote = vretConsReciNFe.nProt

            If (idLote = Nothing) Then
                idLote = Path.GetFileNameWithoutExtension(pathXML)
            End If

            ' For example, nProt "135000000000001" gives CCE\retornos\135000000000001-rec.xml.
            nomArqRec = PathPrincipal & "\nfe\CCE\retornos" & "\" & idLote & "-rec.xml"

            Directory.CreateDirectory(PathPrincipal & "\nfe\CCE\retornos\")

            arquivo = New FileStream(nomArqRec, FileMode.Create)

            salvando = New StreamWriter(arquivo, System.Text.Encoding.Default)

            salvando.WriteLine(strXML)

            salvando.Close()

            nomeArq = Path.GetFileNameWithoutExtension(pathXML)

            Directory.CreateDirectory(PathPrincipal & "\nfe\CCE\lotes\" & "transmitidos\")

            ' An older file with the same name is deleted first so that File.Move does not fail on
            ' an existing target.
            Dim arqganha As String = PathPrincipal & "\nfe\CCE\lotes\transmitidos\" _
                      & nomeArq & "-nRec" & idLote & ".xml"

            If File.Exists(arqganha) Then File.Delete(arqganha)

            File.Move(pathXML, arqganha)

            ' The fields are cStat1, xMotivo1, nRec1, cStat, xMotivo, nProt and dhRecbto, in that
            ' order; callers split on "#" by position.
            Return vretConsReciNFe.cStat1 & "#" & vretConsReciNFe.xMotivo1 & "#" & vretConsReciNFe.nRec1 & "#" & _
                vretConsReciNFe.cStat & "#" & vretConsReciNFe.xMotivo & "#" & vretConsReciNFe.nProt & "#" & vretConsReciNFe.dhRecbto

        Catch ex As Exception
            Return ex.Message
        End Try

    End Function

    ''' <summary>
    ''' Works the same way as NfeEnviarCCE, including the same URL setting and the same CCE\retornos
    ''' and CCE\lotes\transmitidos folders. Replies from the two methods can therefore overwrite
    ''' each other when their names match.
    ''' </summary>
    Public Function NfeEnviarEvento(ByVal pathXML As String) As String

        Try
            Dim certNFe As X509Certificate2
            Dim docXML As XmlDocument
            Dim Reg As RegistryKey
            Dim strCert As String
            Dim UrlNFe As String
            Dim idLote As String
            Dim nomArqRec As String

            Dim arquivo As FileStream
            Dim salvando As StreamWriter
            Dim nomeArq As String
            Dim PathPrincipal As String
            Dim cUF As Integer
            Dim retEnvLote As XmlNode
            Dim Ambiente As Short

            Reg = Registry.CurrentUser.OpenSubKey("nfe", True)
            strCert = Reg.GetValue("NoSerieCertificado")
            UrlNFe = Reg.GetValue("NfeRecepcaoEvento")
            cUF = Reg.GetValue("UnidadeFederadaCodigo")
            PathPrincipal = Reg.GetValue("PathPrincipal")
            Ambiente = Reg.GetValue("Ambiente")

            ' The same fallback as in NfeEnviarCCE: Ambiente 2 selects one endpoint and every
            ' other value selects the other.
            If UrlNFe = "" Then
                If Ambiente = 2 Then
                    UrlNFe = "https://homologacao.nfe.fazenda.sp.gov.br/eventosWEB/services/RecepcaoEvento.asmx"
                Else
                    UrlNFe = "https://nfe.fazenda.sp.gov.br/eventosWEB/services/RecepcaoEvento.asmx"
                End If
            End If


            certNFe = New X509Certificate2()
            certNFe = SelecionarCertificado(strCert)

            docXML = New XmlDocument
            'carrega arquivo XML de envio
            docXML.XmlResolver = Nothing
            docXML.Load(pathXML)

            retEnvLote = Sefaz_NfeRecepcaoEvento(cUF, docXML, UrlNFe, certNFe)

            LedadosXML_fromSTR(retEnvLote.OuterXml)
            Dim strXML As String


            strXML = retiraAcentos(retEnvLote.OuterXml)

            idLote = vretConsReciNFe.nProt

            If (idLote = Nothing) Then
                idLote = Path.GetFileNameWithoutExtension(pathXML)
            End If

            ' The file is named from nProt, or the input file's name when nProt is empty, and
            ' FileMode.Create replaces an earlier one.
            nomArqRec = PathPrincipal & "\nfe\CCE\retornos" & "\" & idLote & "-rec.xml"

            Directory.CreateDirectory(PathPrincipal & "\nfe\CCE\retornos\")

            arquivo = New FileStream(nomArqRec, FileMode.Create)

            salvando = New StreamWriter(arquivo, System.Text.Encoding.Default)

            salvando.WriteLine(strXML)

            salvando.Close()

            nomeArq = Path.GetFileNameWithoutExtension(pathXML)

            Directory.CreateDirectory(PathPrincipal & "\nfe\CCE\lotes\" & "transmitidos\")

            Dim arqganha As String = PathPrincipal & "\nfe\CCE\lotes\transmitidos\" _
                      & nomeArq & "-nRec" & idLote & ".xml"

            If File.Exists(arqganha) Then File.Delete(arqganha)

            File.Move(pathXML, arqganha)

            ' Returns the same seven fields in the same order as NfeEnviarCCE.
            Return vretConsReciNFe.cStat1 & "#" & vretConsReciNFe.xMotivo1 & "#" & vretConsReciNFe.nRec1 & "#" & _
                vretConsReciNFe.cStat & "#" & vretConsReciNFe.xMotivo & "#" & vretConsReciNFe.nProt & "#" & vretConsReciNFe.dhRecbto

        Catch ex As Exception
            Return ex.Message
        End Try

    End Function

    ''' <summary>
    ''' Sends a recipient query file and files it like the event methods, in the CCE\retornos and
    ''' CCE\lotes\transmitidos folders. It returns the same seven "#"-joined fields, or the
    ''' exception message.
    ''' </summary>
    Public Function NfeEnviarConsulDest(ByVal pathXML As String) As String

        Try
            Dim certNFe As X509Certificate2
            Dim docXML As XmlDocument
            Dim Reg As RegistryKey
            Dim strCert As String
            Dim UrlNFe As String
            Dim idLote As String
            Dim nomArqRec As String

            Dim arquivo As FileStream
            Dim salvando As StreamWriter
            Dim nomeArq As String
            Dim PathPrincipal As String
            Dim cUF As Integer
            Dim retEnvLote As XmlNode
            Dim Ambiente As Short

            Reg = Registry.CurrentUser.OpenSubKey("nfe", True)
            strCert = Reg.GetValue("NoSerieCertificado").ToString
            UrlNFe = Reg.GetValue("nfeConsultaDest")
            cUF = Reg.GetValue("UnidadeFederadaCodigo")
            PathPrincipal = Reg.GetValue("PathPrincipal")
            Ambiente = Reg.GetValue("Ambiente")

            ' A fallback is set only when Ambiente is 2; for any other value an empty setting
            ' leaves UrlNFe empty when it is passed on.
            If UrlNFe = "" Then
                If Ambiente = 2 Then
                    UrlNFe = "https://homologacao.nfe.sefaz.rs.gov.br/ws/nfeConsultaDest/nfeConsultaDest.asmx"
                End If
            End If


            certNFe = New X509Certificate2()
            certNFe = SelecionarCertificado(strCert)

            docXML = New XmlDocument
            'carrega arquivo XML de envio
            docXML.XmlResolver = Nothing
            docXML.Load(pathXML)

            ' The reply is parsed into vretConsReciNFe, and its nProt, if present, names the saved
            ' reply and the moved file.
            retEnvLote = Sefaz_NfeConsultaDest(cUF, docXML, UrlNFe, certNFe)

            LedadosXML_fromSTR(retEnvLote.OuterXml)
            Dim strXML As String


            strXML = retiraAcentos(retEnvLote.OuterXml)

            idLote = vretConsReciNFe.nProt

            If (idLote = Nothing) Then
                idLote = Path.GetFileNameWithoutExtension(pathXML)
            End If

            ' These replies share the CCE\retornos folder with the event replies, so a matching
            ' name overwrites.
            nomArqRec = PathPrincipal & "\nfe\CCE\retornos" & "\" & idLote & "-rec.xml"

            Directory.CreateDirectory(PathPrincipal & "\nfe\CCE\retornos\")

            arquivo = New FileStream(nomArqRec, FileMode.Create)

            salvando = New StreamWriter(arquivo, System.Text.Encoding.Default)

            salvando.WriteLine(strXML)

            salvando.Close()

            nomeArq = Path.GetFileNameWithoutExtension(pathXML)

            Directory.CreateDirectory(PathPrincipal & "\nfe\CCE\lotes\" & "transmitidos\")

            Dim arqganha As String = PathPrincipal & "\nfe\CCE\lotes\transmitidos\" _
                      & nomeArq & "-nRec" & idLote & ".xml"

            If File.Exists(arqganha) Then File.Delete(arqganha)

            File.Move(pathXML, arqganha)

            Return vretConsReciNFe.cStat1 & "#" & vretConsReciNFe.xMotivo1 & "#" & vretConsReciNFe.nRec1 & "#" & _
                vretConsReciNFe.cStat & "#" & vretConsReciNFe.xMotivo & "#" & vretConsReciNFe.nProt & "#" & vretConsReciNFe.dhRecbto

        Catch ex As Exception
            Return ex.Message
        End Try

    End Function

    ''' <summary>
    ''' Returns, without writing a file, the text of an envEvento envelope with its idLote and an
    ''' empty evento element.
    ''' </summary>
    Public Function IniciarLoteNfe(ByVal intNumeroLote As Integer) As String

        Dim lccabec As String
        lccabec = "<?xml version=""1.0"" encoding=""utf-8""?>"
        lccabec = lccabec & "<envEvento versao=""1.00"" xmlns=""http://www.portalfiscal.inf.br/nfe"">"
        ' This idLote is padded to 15 digits, so 7 gives "000000000000007", while the batch
        ' builders below pad to 12.
        lccabec = lccabec & "<idLote>" & intNumeroLote.ToString("000000000000000") & "</idLote>"
        lccabec = lccabec & "<evento versao=""1.00"" xmlns=""http://www.portalfiscal.inf.br/nfe"">"
        lccabec = lccabec & "</evento>"
        lccabec = lccabec & "</envEvento>"
        Return lccabec

    End Function
    ''' <summary>
    ''' Wraps a signed event file in an envEvento envelope with a 12-digit idLote and writes it as
    ''' CCe\lotes\&lt;idLote&gt;-env-lot-CCe.xml. It then moves the input file into
    ''' NFe\CCE\Arquivos\Enviado and returns the batch path, or "Falha ao gerar Lote" after a
    ''' message box on any error.
    ''' </summary>
    Public Function NFeGerar_Lote_CCE(ByVal IDLOTE As Integer, ByVal pathNFe As String) As String

        Dim xml As New XmlDocument
        Dim strTXTXML As New StringBuilder
        Dim docNFE As New XmlDocument

        Try
            strTXTXML.Append("<?xml version=""1.0"" encoding=""UTF-8""?>")
            strTXTXML.Append("<envEvento versao=""1.00"" xmlns=""http://www.portalfiscal.inf.br/nfe"">")

            ' Não Altera ---------------------------------------------------------------------
            strTXTXML.Append("<idLote>" & String.Format("{0:D12}", IDLOTE) & "</idLote>")
            strTXTXML.Append("</envEvento>")

            xml.PreserveWhitespace = False
            xml.LoadXml(strTXTXML.ToString)

            docNFE.XmlResolver = Nothing
            docNFE.Load(pathNFe)

            ' As in NFeGerar_Lote, index 1 is the root element only when the input file starts
            ' with an XML declaration.
            Dim cNode As XmlNode = docNFE.ChildNodes(1)

            Dim c_element As XmlElement = xml.DocumentElement
            c_element.AppendChild(xml.ImportNode(cNode, True))

            Dim pathNFeT As String

            Dim arquivo As FileStream
            Dim salvando As StreamWriter

            Dim Reg As RegistryKey
            Dim PathPrincipal As String

            Reg = Registry.CurrentUser.OpenSubKey("nfe", True)

            PathPrincipal = Reg.GetValue("PathPrincipal")

            ' The path says "CCe" and the folder created says "CCE"; Windows paths ignore case, so
            ' both name the same folder.
            pathNFeT = PathPrincipal & "\nfe\CCe\lotes\" & String.Format("{0:D12}", IDLOTE) & "-env-lot-CCe.xml"

            Directory.CreateDirectory(PathPrincipal & "\nfe\CCE\lotes\")

            arquivo = New FileStream(pathNFeT, FileMode.Create)
            salvando = New StreamWriter(arquivo, New System.Text.UTF8Encoding(False))
            salvando.WriteLine(xml.OuterXml)
            salvando.Close()

            Dim nomeArq As String

            ' "-assinado" is removed from the name, so "evt1-assinado.xml" is moved to
            ' Enviado\evt1.xml.
            nomeArq = Path.GetFileNameWithoutExtension(pathNFe).Replace("-assinado", "")

            Directory.CreateDirectory(PathPrincipal & "\NFe\CCE\Arquivos\" & "Enviado")

            Dim arqCaminhoEnviado As String = PathPrincipal & "\NFe\CCE\Arquivos\Enviado\" & nomeArq & ".xml"

            If File.Exists(arqCaminhoEnviado) Then File.Delete(arqCaminhoEnviado)

            ' The move comes after the batch is written, so a failed move reports failure even
            ' though the batch file already exists.
            File.Move(pathNFe, arqCaminhoEnviado)

            Return pathNFeT

        Catch ex As Exception
            MsgBox(ex.Message)
            Return "Falha ao gerar Lote"


        End Try

    End Function

    ''' <summary>
    ''' Same steps as NFeGerar_Lote_CCE, but the batch goes to
    ''' Evento\lotes\&lt;idLote&gt;-env-lot-Evento.xml and the input file moves to
    ''' NFe\Evento\Arquivos\Enviado. On failure it returns "Falha ao gerar Lote" after a message
    ''' box.
    ''' </summary>
    Public Function NFeGerar_Lote_Evento(ByVal IDLOTE As Integer, ByVal pathNFe As String) As String

        Dim xml As New XmlDocument
        Dim strTXTXML As New StringBuilder
        Dim docNFE As New XmlDocument

        Try
            strTXTXML.Append("<?xml version=""1.0"" encoding=""UTF-8""?>")
            strTXTXML.Append("<envEvento versao=""1.00"" xmlns=""http://www.portalfiscal.inf.br/nfe"">")

            ' Não Altera ---------------------------------------------------------------------
            strTXTXML.Append("<idLote>" & String.Format("{0:D12}", IDLOTE) & "</idLote>")
            strTXTXML.Append("</envEvento>")

            xml.PreserveWhitespace = False
            xml.LoadXml(strTXTXML.ToString)

            docNFE.XmlResolver = Nothing
            docNFE.Load(pathNFe)

            Dim cNode As XmlNode = docNFE.ChildNodes(1)

            Dim c_element As XmlElement = xml.DocumentElement
            c_element.AppendChild(xml.ImportNode(cNode, True))

            Dim pathNFeT As String

            Dim arquivo As FileStream
            Dim salvando As StreamWriter

            Dim Reg As RegistryKey
            Dim PathPrincipal As String

            Reg = Registry.CurrentUser.OpenSubKey("nfe", True)

            PathPrincipal = Reg.GetValue("PathPrincipal")

            ' IDLOTE 57 gives "000000000057-env-lot-Evento.xml", and a batch with the same id is
            ' overwritten.
            pathNFeT = PathPrincipal & "\nfe\Evento\lotes\" & String.Format("{0:D12}", IDLOTE) & "-env-lot-Evento.xml"

            Directory.CreateDirectory(PathPrincipal & "\nfe\Evento\lotes\")

            arquivo = New FileStream(pathNFeT, FileMode.Create)
            salvando = New StreamWriter(arquivo, New System.Text.UTF8Encoding(False))
            salvando.WriteLine(xml.OuterXml)
            salvando.Close()

            Dim nomeArq As String

            ' The name loses "-assinado" before the move, and an existing file with that name in
            ' Enviado is deleted first.
            nomeArq = Path.GetFileNameWithoutExtension(pathNFe).Replace("-assinado", "")

            Directory.CreateDirectory(PathPrincipal & "\NFe\Evento\Arquivos\" & "Enviado")

            Dim arqCaminhoEnviado As String = PathPrincipal & "\NFe\Evento\Arquivos\Enviado\" & nomeArq & ".xml"

            If File.Exists(arqCaminhoEnviado) Then File.Delete(arqCaminhoEnviado)

            ' The input file is moved only after the batch is written, so on success it no longer
            ' exists at pathNFe.
            File.Move(pathNFe, arqCaminhoEnviado)

            Return pathNFeT

        Catch ex As Exception
            MsgBox(ex.Message)
            Return "Falha ao gerar Lote"


        End Try

    End Function


End Module
