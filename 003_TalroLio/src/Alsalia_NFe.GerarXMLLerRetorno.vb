' Builds the XML requests the class sends and reads the replies it gets back. XMLGerar picks a
' request by the Tipo text. Event, inutilization and download requests are written to a file under
' LocalEnviado with an XmlWriter, and query requests are built as a string. Each branch that
' completes leaves the request in Enviado and its path in NomeArquivo. XMLGravar writes text to
' that same NomeArquivo, so it must run after XMLGerar. Ler_XMLRetorno copies reply values from a
' file into class fields, LerRetornoEnviar and LerRetornoChave parse TextoRetorno, and errors are
' shown in a message box rather than thrown.
Imports System.IO
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography.Pkcs
Imports System.Security.Cryptography.Xml
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Math
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading

Partial Public Class Alsalia_NFe
    Inherits Alsalia_Funcao
    Implements NFEletronica

#Region "Gerar XML"
    ''' <summary>
    ''' Returns String.Empty on success and the error text on failure. The request itself is left in
    ''' Enviado, not returned. A Tipo that matches no Case changes nothing and still returns the
    ''' empty string.
    ''' </summary>
    Public Function XMLGerar(ByVal Tipo As String) As String Implements NFEletronica.XMLGerar
        ' Declared outside the Try so the Catch block can close a writer that is still open and
        ' release the file it holds.
        Dim w As XmlWriter = Nothing
        Try
            XMLGerar = String.Empty
            Dim Container As XmlWriterSettings
            Dim TimeSpanStr As String
            Dim Timezn As TimeZone
            Dim tm As TimeSpan
            Dim Id As String = ""

            Container = New XmlWriterSettings
            Container.Indent = True
            ' Indent is on but the indent text is empty, so each element starts on a new line with
            ' no leading spaces.
            Container.IndentChars = ""              '(ControlChars.Tab)
            Container.OmitXmlDeclaration = False    'True
            Container.NewLineOnAttributes = False
            Timezn = TimeZone.CurrentTimeZone
            tm = Timezn.GetUtcOffset(DateTime.Now)
            ' Keeps the first six characters of the UTC offset. For example, an offset of minus
            ' three hours gives "-03:00:00", which is cut to "-03:00" and appended to every
            ' dhEvento value below.
            TimeSpanStr = Mid(tm.ToString, 1, 6)

            Select Case Tipo
                Case "NfeRetRecepcao"
                    ' Query requests are built by string concatenation. Values are inserted
                    ' unescaped, so a character such as & in them makes LoadXml throw and sends
                    ' control to the Catch.
                    Me.Enviado.LoadXml("<?xml version=""1.0"" encoding=""UTF-8""?>" & _
                    "<consReciNFe xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""2.00"">" & _
                     "<tpAmb>" & Ambiente & "</tpAmb>" & _
                    "<nRec>" & NFeRecibo & "</nRec>" & _
                    "</consReciNFe>")
                    ' For a string-built request, NomeArquivo is only set here. The file is
                    ' written later, when XMLGravar is called.
                    NomeArquivo = LocalEnviado & NFeRecibo & "-ped-rec.xml"
                Case "NfeCancelamento"
                    ' Records the element name and schema file that belong to this request. Other
                    ' code can then read them from these fields.
                    TagAssinar = "infEvento"
                    ArquivoEsquema = "envEventoCancNFe_v1.00.xsd"
                    ' The Id joins the same event code that is written to tpEvento, the access
                    ' key, and Sequencia passed through ZeroEsquerda with 2. WriteAttributeString
                    ' then puts "ID" in front of it.
                    Id = "110111" & NFeChave & ZeroEsquerda(Sequencia, 2)
                    ' The time stamp down to the second keeps file names apart for repeated events
                    ' on the same key. Two calls within one second would reuse the same name.
                    NomeArquivo = LocalEnviado & Me.NFeChave & " " & Format(Now, "dd-MM-yyyy HH-mm-ss") & "-EventoCancNFe.xml"
                    w = XmlWriter.Create(NomeArquivo, Container)
                    w.WriteStartDocument()
                    w.WriteStartElement("evento", "http://www.portalfiscal.inf.br/nfe")
                    w.WriteAttributeString("versao", "1.00")
                    ' The writer accepts this attribute only because its value equals the
                    ' namespace given to WriteStartElement. A different value would make it throw.
                    w.WriteAttributeString("xmlns", "http://www.portalfiscal.inf.br/nfe")
                    w.WriteStartElement("infEvento")
                    w.WriteAttributeString("Id", "ID" + Id)
                    w.WriteElementString("cOrgao", Estado)
                    w.WriteElementString("tpAmb", Ambiente)
                    w.WriteElementString("CNPJ", LpNumero(CNPJ))
                    w.WriteElementString("chNFe", LpNumero(NFeChave))
                    ' The seconds are always written as 00. A clock time of 14:37:52 becomes
                    ' 14:37:00, followed by TimeSpanStr.
                    w.WriteElementString("dhEvento", Format(Now, "yyyy-MM-ddTHH:mm:00") & TimeSpanStr)
                    w.WriteElementString("tpEvento", "110111")
                    w.WriteElementString("nSeqEvento", Sequencia)
                    w.WriteElementString("verEvento", "1.00")
                    w.WriteStartElement("detEvento")
                    w.WriteAttributeString("versao", "1.00")
                    w.WriteElementString("descEvento", "Cancelamento")
                    w.WriteElementString("nProt", NFeProtocolo)
                    w.WriteElementString("xJust", NFeJustifica)
                    '_______________________________________________________________________
                    w.WriteEndElement()   '/detEvento
                    '_______________________________________________________________________
                    w.WriteEndElement()   '/infEvento
                    '_______________________________________________________________________
                    w.WriteEndElement()   '/evento
                    '_______________________________________________________________________
                    w.Flush()
                    ' The writer must be closed before Load below. Until then the file is still
                    ' held open and may not hold all the written content.
                    w.Close()
                    ' Reloads the file just written, so Enviado and the file on disk hold the same
                    ' XML.
                    Me.Enviado.Load(NomeArquivo)
                Case "NfeEvento"
                    TagAssinar = "infEvento"
                    ArquivoEsquema = "envCCe_v1.00.xsd"
                    ' Same layout as the cancellation Id, but it starts with the correction event
                    ' code that is also written to tpEvento below.
                    Id = "110110" & NFeChave & ZeroEsquerda(Sequencia, 2)
                    NomeArquivo = LocalEnviado & Me.NFeChave & " " & Format(Now, "dd-MM-yyyy HH-mm-ss") & "-EventoCartaNFe.xml"
                    w = XmlWriter.Create(NomeArquivo, Container)
                    w.WriteStartDocument()
                    w.WriteStartElement("evento", "http://www.portalfiscal.inf.br/nfe")
                    w.WriteAttributeString("versao", "1.00")
                    w.WriteAttributeString("xmlns", "http://www.portalfiscal.inf.br/nfe")
                    w.WriteStartElement("infEvento")
                    w.WriteAttributeString("Id", "ID" + Id)
                    ' Unlike the cancellation branch, every numeric field here goes through
                    ' LpNumero before it is written.
                    w.WriteElementString("cOrgao", LpNumero(Estado))
                    w.WriteElementString("tpAmb", LpNumero(Ambiente))
                    w.WriteElementString("CNPJ", LpNumero(CNPJ))
                    w.WriteElementString("chNFe", LpNumero(NFeChave))
                    ' Here the event time comes from NFeDtEmissao, not from the clock. CDate
                    ' throws if that text is not a date, and the Catch then handles it.
                    w.WriteElementString("dhEvento", Format(CDate(NFeDtEmissao), "yyyy-MM-ddTHH:mm:00") & TimeSpanStr)
                    w.WriteElementString("tpEvento", "110110")
                    w.WriteElementString("nSeqEvento", LpNumero(Sequencia))
                    w.WriteElementString("verEvento", "1.00")
                    w.WriteStartElement("detEvento")
                    w.WriteAttributeString("versao", "1.00")
                    w.WriteElementString("descEvento", "Carta de Correção")
                    ' The correction text goes through TiraAcento with 5000 before it is written.
                    w.WriteElementString("xCorrecao", TiraAcento(NFeJustifica, 5000))
                    ' This fixed usage-condition text is written with every correction request.
                    w.WriteElementString("xCondUso", "A Carta de Correção é disciplinada pelo § 1º-A do art. 7º do Convênio S/N, de 15 de dezembro de 1970 e pode ser utilizada para regularização de erro ocorrido na emissão de documento fiscal, desde que o erro não esteja relacionado com: I - as variáveis que determinam o valor do imposto tais como: base de cálculo, alíquota, diferença de preço, quantidade, valor da operação ou da prestação; II - a correção de dados cadastrais que implique mudança do remetente ou do destinatário; III - a data de emissão ou de saída.")
                    '_______________________________________________________________________
                    w.WriteEndElement()   '/detEvento
                    '_______________________________________________________________________
                    w.WriteEndElement()   '/infEvento
                    '_______________________________________________________________________
                    w.WriteEndElement()   '/evento
                    '_______________________________________________________________________
                    w.Flush()
                    w.Close()
                    Me.Enviado.Load(NomeArquivo)
                Case "NfeManifesto"
                    TagAssinar = "infEvento"
                    ArquivoEsquema = "envConfRecebto_v1.00.xsd"
                    ' The Id ends in a fixed "01", and nSeqEvento below is fixed at "1". So this
                    ' branch does not use Sequencia.
                    Id = Me.TpEvento & Me.NFeChave & "01"
                    NomeArquivo = LocalEnviado & Me.NFeChave & " " & Format(Now, "dd-MM-yyyy HH-mm-ss") & "-EventoManiNFe.xml"
                    w = XmlWriter.Create(NomeArquivo, Container)
                    w.WriteStartDocument()
                    w.WriteStartElement("evento", "http://www.portalfiscal.inf.br/nfe")
                    w.WriteAttributeString("versao", "1.00")
                    w.WriteAttributeString("xmlns", "http://www.portalfiscal.inf.br/nfe")
                    w.WriteStartElement("infEvento")
                    w.WriteAttributeString("Id", "ID" + Id)
                    w.WriteElementString("cOrgao", Estado)
                    w.WriteElementString("tpAmb", Ambiente)
                    w.WriteElementString("CNPJ", LpNumero(CNPJ))
                    w.WriteElementString("chNFe", LpNumero(NFeChave))
                    w.WriteElementString("dhEvento", Format(Now, "yyyy-MM-ddTHH:mm:00") & TimeSpanStr)
                    w.WriteElementString("tpEvento", Me.TpEvento)
                    w.WriteElementString("nSeqEvento", "1")
                    w.WriteElementString("verEvento", "1.00")
                    w.WriteStartElement("detEvento")
                    w.WriteAttributeString("versao", "1.00")
                    ' TpEvento chooses the description. A value outside these four leaves
                    ' detEvento with only its versao attribute.
                    If TpEvento = "210200" Then
                        w.WriteElementString("descEvento", "Confirmacao da Operacao")
                    ElseIf TpEvento = "210210" Then
                        w.WriteElementString("descEvento", "Ciencia da Operacao")
                    ElseIf TpEvento = "210220" Then
                        w.WriteElementString("descEvento", "Desconhecimento da Operacao")
                        ' A justification is written only for these two event codes, and only when
                        ' NFeJustifica is not empty.
                        If NFeJustifica <> "" Then w.WriteElementString("xJust", NFeJustifica)
                    ElseIf TpEvento = "210240" Then
                        w.WriteElementString("descEvento", "Operacao nao Realizada")
                        If NFeJustifica <> "" Then w.WriteElementString("xJust", NFeJustifica)
                    End If
                    w.WriteEndElement()   '/detEvento
                    w.WriteEndElement()   '/infEvento
                    w.WriteEndElement()   '/evento
                    w.Flush()
                    w.Close()
                    Me.Enviado.Load(NomeArquivo)
                Case "NfeInutilizacao"
                    ' The Id joins Estado, the year text from NFeDtEmissao, the CNPJ digits, model
                    ' 55, the series padded to 3 digits and the number padded to 9 digits twice.
                    ' For example, series "1" and number "123" give "001" followed by "000000123"
                    ' twice. CInt throws on text that is not numeric.
                    Id = Estado & NFeDtEmissao & LpNumero(CNPJ) & "55" & String.Format("{0:D3}", CInt(NFeSerie)) & _
                         String.Format("{0:D9}", CInt(NFeNota)) & _
                         String.Format("{0:D9}", CInt(NFeNota))
                    ' The file name is made from the same Id, so it is unique per state, year,
                    ' CNPJ, series and number.
                    NomeArquivo = LocalEnviado & Id & "-ped-inu.xml"
                    w = XmlWriter.Create(NomeArquivo, Container)
                    w.WriteStartDocument()
                    w.WriteStartElement("inutNFe", "http://www.portalfiscal.inf.br/nfe")
                    w.WriteAttributeString("versao", "2.00")
                    w.WriteStartElement("infInut")
                    w.WriteAttributeString("Id", "ID" + Id)
                    w.WriteElementString("tpAmb", Ambiente)
                    w.WriteElementString("xServ", "INUTILIZAR")
                    w.WriteElementString("cUF", Estado)
                    w.WriteElementString("ano", NFeDtEmissao)
                    w.WriteElementString("CNPJ", LpNumero(CNPJ))
                    w.WriteElementString("mod", "55")
                    w.WriteElementString("serie", NFeSerie)
                    ' Start and end of the range are both NFeNota, so a single number is
                    ' requested.
                    w.WriteElementString("nNFIni", NFeNota)
                    w.WriteElementString("nNFFin", NFeNota)
                    w.WriteElementString("xJust", NFeJustifica)
                    '_______________________________________________________________________
                    w.Close()
                    Me.Enviado.Load(NomeArquivo)
                Case "NfeDownload"
                    TagAssinar = "downloadNFe"
                    ArquivoEsquema = "downloadNFe_v1.00.xsd"
                    ' The time stamp comes first and the key second, so files for the same key
                    ' sort by time.
                    NomeArquivo = LocalEnviado & Format(DateTime.Now, "yyyyMMddTHHmmss") & "-" & NFeChave & "-ped-download.xml"
                    w = XmlWriter.Create(NomeArquivo, Container)
                    w.WriteStartDocument()
                    w.WriteStartElement("downloadNFe", "http://www.portalfiscal.inf.br/nfe")
                    w.WriteAttributeString("versao", "1.00")
                    w.WriteAttributeString("xmlns", "http://www.portalfiscal.inf.br/nfe")
                    w.WriteElementString("tpAmb", Ambiente)
                    w.WriteElementString("xServ", "DOWNLOAD NFE")
                    w.WriteElementString("CNPJ", LpNumero(CNPJ))
                    w.WriteElementString("chNFe", LpNumero(NFeChave))
                    '_______________________________________________________________________
                    w.WriteEndElement()   '/downloadNFe
                    '_______________________________________________________________________
                    w.Flush()
                    w.Close()
                    Me.Enviado.Load(NomeArquivo)
                Case "NfeConsultaNota"
                    ' Only the key and Ambiente vary in this request. NomeArquivo is set after the
                    ' document has loaded.
                    Me.Enviado.LoadXml("<?xml version=""1.0"" encoding=""UTF-8""?>" & _
                    "<consSitNFe xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""2.01"">" & _
                    "<tpAmb>" & Ambiente & "</tpAmb>" & _
                    "<xServ>CONSULTAR</xServ>" & _
                    "<chNFe>" & NFeChave & "</chNFe>" & _
                    "</consSitNFe>")
                    NomeArquivo = LocalEnviado & Format(DateTime.Now, "yyyyMMddTHHmmss") & "-" & NFeChave & "-ped-sit.xml"
                Case "NfeStatusServico"
                    Me.Enviado.LoadXml("<?xml version=""1.0"" encoding=""UTF-8"" ?>" & _
                    "<consStatServ xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""2.00"">" & _
                    "<tpAmb>" & Ambiente & "</tpAmb>" & _
                    "<cUF>" & Estado & "</cUF>" & _
                    "<xServ>STATUS</xServ>" & _
                    "</consStatServ>")
                    NomeArquivo = LocalEnviado & Format(DateTime.Now, "yyyyMMddTHHmmss") & "-ped-sta.xml"
                Case "NFeConsultaCAD"
                    ' The taxpayer is looked up by CNPJ when one is set. Otherwise the Inscricao
                    ' field is sent as IE.
                    If CNPJ <> "" Then
                        Me.Enviado.LoadXml("<?xml version=""1.0"" encoding=""UTF-8""?>" & _
                        "<ConsCad xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""2.00"">" & _
                        "<infCons>" & _
                        "<xServ>CONS-CAD</xServ>" & _
                        "<UF>" & UFSigla & "</UF>" & _
                        "<CNPJ>" & CNPJ & "</CNPJ>" & _
                        "</infCons>" & _
                        "</ConsCad>")
                    Else
                        Me.Enviado.LoadXml("<?xml version=""1.0"" encoding=""UTF-8""?>" & _
                        "<ConsCad xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""2.00"">" & _
                        "<infCons>" & _
                        "<xServ>CONS-CAD</xServ>" & _
                        "<UF>" & UFSigla & "</UF>" & _
                        "<IE>" & Inscricao & "</IE>" & _
                        "</infCons>" & _
                        "</ConsCad>")
                    End If
                    NomeArquivo = LocalEnviado & Format(DateTime.Now, "yyyyMMddTHHmmss") & "-ped-cons-cad.xml"
            End Select

        Catch ex As Exception
            ' On failure the result is the error text and a message box is shown; Enviado and
            ' NomeArquivo may already hold values from before the failure.
            XMLGerar = "Erro no processo Gerar XML nº.: " & CStr(Err.Number) & " - " & Err.Description
            ' A message box is shown, so a call in a context without a user interface will wait on
            ' it.
            MsgBox("Erro no processo Gerar XML nº.: " & CStr(Err.Number) & " - " & Err.Description, MsgBoxStyle.Information, "TalroLio")
            ' Closing the writer in its own Try keeps a second failure from hiding the first one.
            ' It also frees the file so a later call can overwrite it.
            If w IsNot Nothing Then
                Try
                    w.Close()
                Catch
                End Try
            End If
        End Try
    End Function
    ''' <summary>
    ''' Overwrites the file at the NomeArquivo left by the last XMLGerar call. It returns True when
    ''' the write succeeds and the Boolean default, False, after an error.
    ''' </summary>
    Public Function XMLGravar(ByVal Texto As String) As Boolean Implements NFEletronica.XMLGravar
        Try
            ' Deleting first means a shorter text leaves no tail from the previous content.
            ' File.CreateText would truncate the file anyway.
            If File.Exists(NomeArquivo) Then File.Delete(NomeArquivo)
            Dim s As StreamWriter
            s = File.CreateText(NomeArquivo)
            s.Write(Texto)
            ' The writer is closed only on the success path. If Write throws, the stream is left
            ' open until it is collected.
            s.Close()
            s = Nothing
            Return True
        Catch ex As Exception
            MsgBox("Erro no processo Grava XML nº.: " & CStr(Err.Number) & " - " & Err.Description, MsgBoxStyle.Information, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Returns True once the whole file has been read, and False if opening or parsing fails.
    ''' </summary>
    Public Function Ler_XMLRetorno(ByVal Arquivo As String) As Boolean Implements NFEletronica.Ler_XMLRetorno
        Dim reader As XmlTextReader = Nothing
        Try
            Ler_XMLRetorno = False
            ' Opening the file once, before the reader touches it, makes a file that is missing or
            ' locked fail here and reach the Catch. The short pause comes after the handle is
            ' released.
            Using fs As FileStream = File.Open(Arquivo, FileMode.Open, FileAccess.ReadWrite, FileShare.Write)
                fs.Close()
                System.Threading.Thread.Sleep(100)
            End Using
            reader = New XmlTextReader(Arquivo)
            While reader.Read()
                ' Values go straight into the class fields, and a tag that appears more than once
                ' keeps the last value read. For example, a reply with an outer cStat and one
                ' inside protNFe leaves the inner value in NFeStatus.
                If reader.NodeType = XmlNodeType.Element Then
                    If reader.Name = "cStat" Then
                        ' Moves to the node after the start tag, which is the text for a filled
                        ' element. For an empty element, Value is taken from whatever node comes
                        ' next.
                        reader.Read()
                        NFeStatus = reader.Value
                    ElseIf reader.Name = "xMotivo" Then
                        reader.Read()
                        NFeMotivo = reader.Value
                    ElseIf reader.Name = "nRec" Then
                        reader.Read()
                        NFeRecibo = reader.Value
                    ElseIf reader.Name = "chNFe" Then
                        reader.Read()
                        NFeChave = reader.Value
                    ElseIf reader.Name = "nProt" Then
                        reader.Read()
                        NFeProtocolo = reader.Value
                    ElseIf reader.Name = "tpAmb" Then
                        reader.Read()
                        ' Ambiente is overwritten from the reply. Later requests built by XMLGerar
                        ' will then carry the reply's environment.
                        Ambiente = reader.Value
                    ElseIf reader.Name = "dhRecbto" Then
                        reader.Read()
                        NFeDHRecibo = reader.Value
                    End If
                End If
            End While
            ' The reader is closed on success here, and in the Catch on failure. This releases the
            ' file in both cases.
            reader.Close()
            reader = Nothing
            Ler_XMLRetorno = True
        Catch ex As Exception
            MsgBox("Erro no processo Ler XML Retorno nº.: " & CStr(Err.Number) & " - " & Err.Description, MsgBoxStyle.Information, "TalroLio")
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns the whole file as text, or an empty string if it cannot be opened or read. The
    ''' Finally closes the reader in both cases.
    ''' </summary>
    Public Function XMLToString(ByVal ArquivoXML As String) As String Implements NFEletronica.XMLToString
        Dim sRetorno As String = String.Empty
        Dim oSR As StreamReader = Nothing

        Try
            'Abre o arquivo passado como parâmetro
            oSR = File.OpenText(ArquivoXML)
            'Ler o aquivo aberto
            sRetorno = oSR.ReadToEnd

        Catch ex1 As IOException
            ' Não está conseguindo ler o XML
            MsgBox("Erro no processo XML To String nº.: " & CStr(Err.Number) & " - " & Err.Description, MsgBoxStyle.Information, "TalroLio")
        Catch ex As Exception
            MsgBox("Erro no processo XML To String nº.: " & CStr(Err.Number) & " - " & Err.Description, MsgBoxStyle.Information, "TalroLio")
        Finally
            If oSR IsNot Nothing Then oSR.Close()
        End Try

        Return sRetorno
    End Function
#End Region

#Region "Ler Retorno"
    ''' <summary>
    ''' Parses the reply held in TextoRetorno. It acts only on retConsReciNFe elements, because the
    ''' tag search ignores any other root.
    ''' </summary>
    Public Function LerRetornoEnviar() As String Implements NFEletronica.LerRetornoEnviar
        Dim MS As MemoryStream = Me.XMLStringToStream(TextoRetorno)
        Dim doc As XmlDocument
        Dim List As XmlNodeList
        Dim Elemento As XmlElement
        Dim No As XmlNode
        Dim Retorno As String

        Try
            doc = New XmlDocument
            doc.Load(MS)
            List = doc.GetElementsByTagName("retConsReciNFe")
            For Each No In List
                Elemento = CType(No, XmlElement)

                ' Item (0) is the first cStat in document order among all descendants, including
                ' those inside protNFe. The lot-level code must therefore come before the
                ' protocols.
                If Elemento.GetElementsByTagName("cStat")(0).InnerText = "104" Then
                    Dim nRec As String = Elemento.GetElementsByTagName("nRec")(0).InnerText
                    Dim ListProtocolo As XmlNodeList = Elemento.GetElementsByTagName("protNFe")
                    ' Each protNFe is handled on its own, and its full markup is kept in
                    ' XMLProtocolo for the authorised case.
                    For Each NoProtocolo As XmlNode In ListProtocolo
                        Dim ElementoMonta As XmlElement = CType(NoProtocolo, XmlElement)
                        Dim XMLProtocolo As String = ElementoMonta.OuterXml

                        Dim MontaProt As XmlNodeList = ElementoMonta.GetElementsByTagName("infProt")
                        Dim nfenrec As XmlNode
                        Dim elenrec As XmlElement

                        For Each nfenrec In MontaProt
                            elenrec = CType(nfenrec, XmlElement)
                            Dim idnfe As String = "NFe" & elenrec.GetElementsByTagName("chNFe")(0).InnerText
                            Dim cStat As String = elenrec.GetElementsByTagName("cStat")(0).InnerText
                            Dim nProt As String = ""
                            ' A protocol without nProt keeps the empty string, and the code does
                            ' not fail on it.
                            If Not (elenrec.GetElementsByTagName("nProt")(0)) Is Nothing Then
                                nProt = elenrec.GetElementsByTagName("nProt")(0).InnerText
                            End If
                            Dim NomeArquivo As String

                            ' This local name hides the class field. It is built from the chNFe
                            ' read from this protocol, so the file deleted below is the one for
                            ' that invoice.
                            NomeArquivo = LocalEnviado & elenrec.GetElementsByTagName("chNFe")(0).InnerText & "-nfe.xml"

                            ' Codes 301 and 302 leave the local file in place. Any other code
                            ' except 100 deletes it.
                            Select Case cStat
                                Case "100" ' NF-e autorizada
                                    ' Passes LstArquivo and the complete protNFe markup to
                                    ' CriarXMLDistNFe.
                                    CriarXMLDistNFe(LstArquivo, XMLProtocolo)
                                Case "301" ' Uso Denegado : Irregularidade fiscal do emitente
                                Case "302" ' Uso Denegado : Irregularidade fiscal do destinatário
                                Case Else ' Denegada
                                    ' Kill throws if the file does not exist. The Catch then
                                    ' returns the error text, and the protocols after this one are
                                    ' not processed.
                                    Kill(NomeArquivo)

                            End Select
                            ' Leaves after the first infProt, so only one is handled per protNFe.
                            Exit For
                        Next
                    Next

                ElseIf Elemento.GetElementsByTagName("cStat")(0).InnerText = "105" Then
                    ' Status 105 only shows a message. The method still returns normally.
                    MsgBox("Lote em processamento. Favor consultar a NFe novamente.", MsgBoxStyle.Information, "TalroLio")
                ElseIf Elemento.GetElementsByTagName("cStat")(0).InnerText = "106" Then

                End If

            Next

            doc = Nothing

            ' The Integer 0 is converted to the String "0" on return. Callers can therefore tell
            ' success from the error text.
            Return 0

        Catch ex As Exception
            MsgBox("Erro no processo Ler Retorno Lote NFe nº.: " & CStr(Err.Number) & " - " & Err.Description, MsgBoxStyle.Information, "TalroLio")
            Retorno = "Erro no processo Ler Retorno Lote NFe nº.: " & CStr(Err.Number) & " - " & Err.Description
        End Try

        ' This line is reached only after the Catch, so it returns the error message.
        Return Retorno

    End Function
    ''' <summary>
    ''' Same walk as LerRetornoEnviar, over retConsSitNFe. It does not check an outer cStat, and it
    ''' deletes no file.
    ''' </summary>
    Public Function LerRetornoChave() As String Implements NFEletronica.LerRetornoChave
        Dim MS As MemoryStream = Me.XMLStringToStream(TextoRetorno)
        Dim doc As XmlDocument
        Dim List As XmlNodeList
        Dim Elemento As XmlElement
        Dim No As XmlNode

        Try
            doc = New XmlDocument
            doc.Load(MS)
            List = doc.GetElementsByTagName("retConsSitNFe")
            For Each No In List
                Elemento = CType(No, XmlElement)
                Dim ListProtocolo As XmlNodeList = Elemento.GetElementsByTagName("protNFe")
                Dim InnerX, chave, protocolos, cstatX As String
                For Each NoProtocolo As XmlNode In ListProtocolo
                    Dim ElementoMonta As XmlElement = CType(NoProtocolo, XmlElement)
                    InnerX = ElementoMonta.OuterXml
                    Dim MontaProt As XmlNodeList = ElementoMonta.GetElementsByTagName("infProt")
                    For Each nfenrec As XmlNode In MontaProt
                        Dim elenrec As XmlElement = CType(nfenrec, XmlElement)
                        chave = "NFe" & elenrec.GetElementsByTagName("chNFe")(0).InnerText
                        cstatX = elenrec.GetElementsByTagName("cStat")(0).InnerText
                        protocolos = ""
                        If Not (elenrec.GetElementsByTagName("nProt")(0)) Is Nothing Then protocolos = elenrec.GetElementsByTagName("nProt")(0).InnerText
                        Dim NameArquivo As String = LocalEnviado & NFeChave & "-nfe.xml"
                        Select Case cstatX
                            Case "100" 'nfe autorizada
                                ' Only an authorised protocol is passed on, with LstArquivo, to
                                ' CriarXMLDistNFe. Every other code is left alone.
                                CriarXMLDistNFe(LstArquivo, InnerX)
                            Case "301" 'denegada por irregularidade fiscal do emitente
                            Case "302" 'denegada por irregularidade fiscal do destinatario
                            Case Else  'Denegada
                        End Select
                        ' As in LerRetornoEnviar, only the first infProt of each protNFe is read.
                        Exit For
                    Next
                Next
            Next
            doc = Nothing

        Catch ex As Exception
            MsgBox("Erro no processo Ler Retorno Lote NFe nº.: " & CStr(Err.Number) & " - " & Err.Description, MsgBoxStyle.Information, "TalroLio")
        End Try

        ' Returns "0" whether parsing succeeded or failed. Errors are visible only through the
        ' message box.
        Return 0

    End Function

#End Region

End Class
