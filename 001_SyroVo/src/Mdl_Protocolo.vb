' Joins signed NF-e or event XML with the tax service's reply into processed ("proc") documents
' and writes them to disk. NfeprotocolarNFE and NfeprotocolarCCe take nodes by position from two
' loaded files and wrap them in a new root. They save the result under the folder held in registry
' value PathPrincipal of HKCU\nfe and return either the saved path or an exception message.
' GerarNotaProcessada builds the same wrapper by string concatenation, and GerarNotaProcCanc
' rewrites a file in place inside procCancNFe. subDistribuicaoNFe cuts the protNFe block out of a
' receipt reply as plain text, and Nfeprotocolar repeats the positional merge on fixed temp paths.
Imports System.Data.SqlClient
Imports System.IO
Imports Microsoft.Win32
Imports System.Xml
Imports System.Xml.XPath
Imports System.Xml.Xsl
Imports System.Text
Imports System.Security.Cryptography
Imports System.Security.Cryptography.Pkcs
Imports System.Security.Cryptography.X509Certificates
Module Mdl_Protocolo
  ''' <summary>
  ''' Returns a path ending in "-procNFe.xml" on success and the exception message on failure; both
  ''' are plain strings, so callers must tell them apart.
  ''' </summary>
  Public Function NfeprotocolarNFE( _
       ByVal PatchNFE As String, _
       ByVal Patchrec As String _
       ) As String
    Try
      Dim arq_xml As XmlDocument = New XmlDocument
      Dim arq_xmlretorno As XmlDocument = New XmlDocument
      Dim xmlDocumentNfeProc As XmlDocument = New XmlDocument
      ' With no resolver, Load does not fetch external DTDs or entities.
      arq_xml.XmlResolver = Nothing
      arq_xmlretorno.XmlResolver = Nothing
      arq_xml.Load(PatchNFE)
      arq_xmlretorno.Load(Patchrec)
      ' Picks the node by position: the declaration is expected first and the NFe element second.
      Dim nfeY As XmlNode = arq_xml.ChildNodes(1)
      ' The reply root's seventh child (index 6) is taken as protNFe, so the reply layout must
      ' hold it there; whitespace nodes are dropped on Load by default and do not shift the index.
      Dim protNFe As XmlNode = arq_xmlretorno.DocumentElement.ChildNodes(6)
      Dim xmlDeclaration _
          As XmlDeclaration _
          = xmlDocumentNfeProc.CreateXmlDeclaration("1.0", "UTF-8", System.DBNull.Value.ToString)
      Dim xmlRoot As XmlElement = xmlDocumentNfeProc.DocumentElement
      ' DocumentElement is still Nothing here, so InsertBefore appends the declaration as the
      ' first child.
      xmlDocumentNfeProc.InsertBefore(xmlDeclaration, xmlRoot)
      Dim _
          oNfeProc As XmlNode _
          = _
          xmlDocumentNfeProc.CreateElement("nfeProc", _
                                           "http://www.portalfiscal.inf.br/nfe")
      Dim nfeAtributo As XmlAttribute
      nfeAtributo = xmlDocumentNfeProc.CreateAttribute("versao")
      nfeAtributo.Value = "2.00"
      oNfeProc.Attributes.Append(nfeAtributo)
      ' ImportNode deep-copies both nodes into the new document, NFe first, then protNFe.
      oNfeProc.AppendChild(xmlDocumentNfeProc.ImportNode(nfeY, True))
      oNfeProc.AppendChild(xmlDocumentNfeProc.ImportNode(protNFe, True))
      xmlDocumentNfeProc.AppendChild(oNfeProc)

      ' If the key is missing, OpenSubKey returns Nothing, GetValue throws, and the message is
      ' returned.
      Dim positionReg As RegistryKey = Registry.CurrentUser.OpenSubKey("nfe", True)
      Dim rootPath As String = positionReg.GetValue("PathPrincipal")
      positionReg.Close()

      System.IO.Directory.CreateDirectory(rootPath & "\nfe\Arquivos\procNFE\")

      ' Name comes from the input file, minus its extension and every case-sensitive "NFE", e.g.
      ' "NFE123_sign.xml" becomes "123_sign-procNFe.xml".
      Dim _
          arquivoProc _
          = System.IO.Path.GetFileNameWithoutExtension(PatchNFE).Replace("NFE", "")

      Dim nomeArquivo As String = rootPath & "\nfe\Arquivos\procNFE\" & arquivoProc & "-procNFe.xml"

      ' Create truncates an existing file, so no trailing bytes from an older, longer file remain.
      Dim fs As FileStream = New FileStream(nomeArquivo, FileMode.Create)



      ' UTF8Encoding(False) writes no byte-order mark; WriteLine adds a newline after the XML.
      Dim r As StreamWriter = New StreamWriter(fs, New UTF8Encoding(False))
      r.WriteLine(xmlDocumentNfeProc.OuterXml)
      ' Closing the writer also closes the underlying FileStream.
      r.Close()
      Return nomeArquivo
    Catch e As Exception
      Return e.Message




    End Try
  End Function


  ''' <summary>
  ''' Overwrites the file at caminho with its own content wrapped in procCancNFe; running it twice
  ''' nests the wrapper again.
  ''' </summary>
  Public Sub GerarNotaProcCanc(ByVal caminho As String)

    Dim xmlnota As New XmlDocument
    xmlnota.XmlResolver = Nothing

    xmlnota.Load(caminho)

    Dim plcnota As String = xmlnota.OuterXml

    Dim sproc As String
    sproc = "<?xml version=""1.0"" encoding=""UTF-8""?>"
    sproc += "<procCancNFe xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""2.00"">"
    ' Only a declaration matching this exact text is removed; any other spelling stays embedded
    ' and the LoadXml below throws.
    sproc += Replace(plcnota, "<?xml version=""1.0"" encoding=""UTF-8""?>", "")
    sproc += "</procCancNFe>"

    Dim xmlproc As New XmlDocument
    xmlproc.XmlResolver = Nothing

    xmlproc.LoadXml(sproc)

    xmlproc.Save(caminho)

  End Sub



  ''' <summary>
  ''' Declared without a return type and never assigns a result, so it returns Nothing; inputs and
  ''' output are fixed files.
  ''' </summary>
  Public Function Nfeprotocolar()


    Dim arq_xml As XmlDocument = New XmlDocument()

    Dim arq_xmlretorno As XmlDocument = New XmlDocument()
    Dim xmlDocumentNfeProc As XmlDocument = New XmlDocument()

    arq_xml.XmlResolver = Nothing
    arq_xmlretorno.XmlResolver = Nothing
    arq_xml.Load("c:\\temp\\NFeENVIO.000000494_sign.xml")


    arq_xmlretorno.Load("c:\\temp\\RET_NFeENVIO.000000494.xml")

    Dim nfeY As XmlNode = arq_xml.ChildNodes(1)

    Dim protNFe As XmlNode = arq_xmlretorno.DocumentElement.ChildNodes(6)

    Dim xmlDeclaration _
        As XmlDeclaration _
        = xmlDocumentNfeProc.CreateXmlDeclaration("1.0", "UTF-8", "")

    Dim xmlRoot As XmlElement = xmlDocumentNfeProc.DocumentElement
    xmlDocumentNfeProc.InsertBefore(xmlDeclaration, xmlRoot)

    Dim _
        oNfeProc As XmlNode _
        = xmlDocumentNfeProc.CreateElement("nfeProc", _
                                           "http://www.portalfiscal.inf.br/nfe")

    Dim nfeAtributo0 As XmlAttribute

    ' Namespace declarations and schemaLocation are added as explicit attributes, targeting the
    ' 1.10 layout.
    nfeAtributo0 = xmlDocumentNfeProc.CreateAttribute("xmlns:ds")
    nfeAtributo0.Value = "http://www.w3.org/2000/09/xmldsig#"
    oNfeProc.Attributes.Append(nfeAtributo0)



    Dim nfeAtributo As XmlAttribute
    Dim nfeAtributo1 As XmlAttribute
    Dim nfeAtributo3 As XmlAttribute

    nfeAtributo = xmlDocumentNfeProc.CreateAttribute("xmlns:xsi")
    nfeAtributo.Value = "http://www.w3.org/2001/XMLSchema-instance"
    oNfeProc.Attributes.Append(nfeAtributo)

    nfeAtributo1 = xmlDocumentNfeProc.CreateAttribute("xsi", "schemaLocation", "http://www.w3.org/2001/XMLSchema-instance")
    nfeAtributo1.Value = "http://www.portalfiscal.inf.br/nfe/procNFe_v1.10.xsd"
    oNfeProc.Attributes.Append(nfeAtributo1)

    nfeAtributo3 = xmlDocumentNfeProc.CreateAttribute("versao")

    nfeAtributo3.Value = "1.10"
    oNfeProc.Attributes.Append(nfeAtributo3)

    oNfeProc.AppendChild(xmlDocumentNfeProc.ImportNode(nfeY, True))
    oNfeProc.AppendChild(xmlDocumentNfeProc.ImportNode(protNFe, True))
    xmlDocumentNfeProc.AppendChild(oNfeProc)
    xmlDocumentNfeProc.Save("c:\\temp\\teste_distrib.xml")

  End Function

  ''' <summary>
  ''' Fragments are concatenated raw: vStringNfe must be the NFe element without a declaration, and
  ''' VStringRecibo only the inner content of protNFe, since this code adds the protNFe tags.
  ''' </summary>
  Public Function GerarNotaProcessada(ByVal vStringNfe As String, _
                                      ByVal VStringRecibo As String, _
                                      ByVal NUMERONOTA As String, _
                                      ByVal EmissaoNota As String) As String

    Dim vVersaoEnvio As String = "2.00"


    Dim sproc As String = String.Empty

    sproc += "<?xml version=""1.0"" encoding=""utf-8""?>"
    sproc += "<nfeProc versao=""" + vVersaoEnvio + """ xmlns=""http://www.portalfiscal.inf.br/nfe"">"
    sproc += vStringNfe.ToString
    sproc += "<protNFe versao=""" + vVersaoEnvio + """ xmlns=""http://www.portalfiscal.inf.br/nfe"">"
    sproc += VStringRecibo
    sproc += "</protNFe>"
    sproc += "</nfeProc>"

    Dim caminho As String = ""

    ' Folder is the application directory plus NFE and the emission date as dd-MM-yyyy; Date.Parse
    ' uses the current culture.
    caminho = My.Application.Info.DirectoryPath & "\NFE\" & Date.Parse(EmissaoNota).ToString("dd-MM-yyyy") & "\"

    If Not Directory.Exists(caminho) Then
      Directory.CreateDirectory(caminho)
    End If

    Dim xmlproc = New XmlDocument()
    xmlproc.XmlResolver = Nothing
    ' Malformed fragments throw here, after the folder was created but before any file is written.
    xmlproc.LoadXml(sproc)

    ' Written as "<NUMERONOTA> - NF-e.xml" in UTF-8 without a byte-order mark, overwriting any
    ' existing file.
    Using tw As New XmlTextWriter(caminho & NUMERONOTA & " - NF-e.xml", New UTF8Encoding(False))

      xmlproc.WriteTo(tw)
      tw.Close()

    End Using

    Return caminho & NUMERONOTA & " - NF-e.xml"


  End Function


  Public Sub subDistribuicaoNFe(ByVal strArquivoAssinado As String, _
                                ByVal strArquivoProtocolo As String, _
                                Optional ByVal strChaveNFe20 As String = "", _
                                Optional ByVal lngIdNotaFiscal As Long = 0)
    Dim iPosi1 As Integer, iPosi2 As Integer, sTemp As String
    Dim strXMLNFe As String, strXMLProtNFe As String, strXMLProcNFE As String
    Dim xml As New XmlDocument
    Dim xmlProt As New XmlDocument
    Dim xmlProc As New XmlDocument
    xml.XmlResolver = Nothing
    xmlProt.XmlResolver = Nothing


    'le XML/XSD
    xml.Load(strArquivoAssinado)
    ' Set only after Load has already parsed the file.
    xml.PreserveWhitespace = False
    strXMLNFe = xml.OuterXml

    'le protocolo e RPS
    xmlProt.Load(strArquivoProtocolo)
    'substitui alguns caracteres para ajustar a junção
    sTemp = Replace(xmlProt.OuterXml, """", "'")
    'recarrega XML pois a quebra de linha e outros caracteres foram substituidos
    xmlProt.LoadXml(sTemp)

    'busca posicao do protNFe e nProt... funciona para versão 2.0
    iPosi1 = InStr(sTemp, "<protNFe") 'pega a partir de inicio do protNFe
    ' InStr is 1-based; the length runs from "<protNFe" up to just before "</retConsReciNFe", e.g.
    ' starts 100 and 400 give 300 characters. A missing tag makes InStr return 0 and Mid throw.
    iPosi2 = InStr(sTemp, "</retConsReciNFe") - iPosi1
    sTemp = Mid$(sTemp, iPosi1, iPosi2)

    iPosi1 = InStr(sTemp, "<nProt>")
    iPosi2 = InStr(sTemp, "</nProt>") - iPosi1
    '.. para pegar apenas o conteudo 
    'resultado deve ser algo assim: '123456789012345')
    Dim strnProt As String
    ' Skips the 7 characters of "<nProt>", e.g. positions 10 and 32 give Mid(sTemp, 17, 15), the
    ' 15-digit content.
    strnProt = Mid$(sTemp, iPosi1 + 7, iPosi2 - 7)
    strXMLProtNFe = sTemp



    'junta e gera XML para guardar no diretorio de procNFe
    strXMLProcNFE = Nothing 'limpa
    strXMLProcNFE &= "<?xml version=""1.0"" encoding=""UTF-8""?>"
    ' The root is written as text with ds and xsi namespace declarations and the 2.00
    ' schemaLocation.
    strXMLProcNFE &= "<nfeProc xmlns=""http://www.portalfiscal.inf.br/nfe"" " & _
        "xmlns:ds=""http://www.w3.org/2000/09/xmldsig#"" " & _
        "xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" " & _
        "xsi:schemaLocation=""http://www.portalfiscal.inf.br/nfe/procNFe_v2.00.xsd"" " & _
        "versao=""2.00"" >"
    'dados da nota + dados do protocolo de autorizacao
    strXMLProcNFE &= strXMLNFe
    ' The signed NFe comes before the protocol block, the same order as the DOM-based merge.
    strXMLProcNFE &= strXMLProtNFe
    strXMLProcNFE &= "</nfeProc>"

  End Sub

  ''' <summary>
  ''' Same positional merge as NfeprotocolarNFE, but the root is procEventoNFe with versao 1.00.
  ''' Output goes to CCE\Arquivos\procCCE, and the file name ends in "-ProcEventoNFe.xml".
  ''' </summary>
  Public Function NfeprotocolarCCe( _
     ByVal PatchNFE As String, _
     ByVal Patchrec As String _
     ) As String
    Try
      Dim arq_xml As XmlDocument = New XmlDocument
      Dim arq_xmlretorno As XmlDocument = New XmlDocument
      Dim xmlDocumentNfeProc As XmlDocument = New XmlDocument
      arq_xml.XmlResolver = Nothing
      arq_xmlretorno.XmlResolver = Nothing
      arq_xml.Load(PatchNFE)
      arq_xmlretorno.Load(Patchrec)
      Dim nfeY As XmlNode = arq_xml.ChildNodes(1)
      ' The event reply must also hold the wanted node at index 6 of its root.
      Dim protNFe As XmlNode = arq_xmlretorno.DocumentElement.ChildNodes(6)
      Dim xmlDeclaration _
          As XmlDeclaration _
          = xmlDocumentNfeProc.CreateXmlDeclaration("1.0", "UTF-8", System.DBNull.Value.ToString)
      Dim xmlRoot As XmlElement = xmlDocumentNfeProc.DocumentElement
      xmlDocumentNfeProc.InsertBefore(xmlDeclaration, xmlRoot)
      Dim _
          oNfeProc As XmlNode _
          = _
          xmlDocumentNfeProc.CreateElement("procEventoNFe", _
                                           "http://www.portalfiscal.inf.br/nfe")
      Dim nfeAtributo As XmlAttribute
      nfeAtributo = xmlDocumentNfeProc.CreateAttribute("versao")
      nfeAtributo.Value = "1.00"
      oNfeProc.Attributes.Append(nfeAtributo)
      oNfeProc.AppendChild(xmlDocumentNfeProc.ImportNode(nfeY, True))
      oNfeProc.AppendChild(xmlDocumentNfeProc.ImportNode(protNFe, True))
      xmlDocumentNfeProc.AppendChild(oNfeProc)
      Dim rootPath As String
      Dim positionReg As RegistryKey = Registry.CurrentUser.OpenSubKey("nfe", True)
      rootPath = positionReg.GetValue("PathPrincipal")
      positionReg.Close()

      System.IO.Directory.CreateDirectory(rootPath & "\nfe\CCE\Arquivos\procCCE\")

      Dim _
          arquivoProc _
          = System.IO.Path.GetFileNameWithoutExtension(PatchNFE).Replace("NFE", "")

      Dim nomeArquivo As String = rootPath & "\nfe\CCE\Arquivos\procCCE\" & arquivoProc & "-ProcEventoNFe.xml"

      Dim fs As FileStream = New FileStream(nomeArquivo, FileMode.Create)

      Dim r As StreamWriter = New StreamWriter(fs, New UTF8Encoding(False))
      r.WriteLine(xmlDocumentNfeProc.OuterXml)
      r.Close()
      Return nomeArquivo
    Catch e As Exception
      ' The caller receives the message text in place of a path.
      Return e.Message
    End Try
  End Function

End Module
