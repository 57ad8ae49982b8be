Module Mdl_SCAN
  '==================================================================
  Public Function SCAN_ConsStatServ(ByVal cUF As String, _
                                    ByVal XML As System.Xml.XmlDocument, _
                                    ByVal URLWebService As String, _
                                    ByVal Certificate As System.Security.Cryptography.X509Certificates.X509Certificate2) _
      As System.Xml.XmlDocument
    '----------------------------------------------------------------------------------
    'Parametros
    'cUF                            'código do estado
    'XML As System.Xml.XmlDocument  'XML já montado 
    'Certificate                    'Certificado digital usado na chamada do WS
    ' -> Carrega dados para cabecalho SOAP
    Dim cabecalhoSOAP As New SCAN_StatusServico.NfeStatusServico2
    Dim nfeCabecMsg As New SCAN_StatusServico.nfeCabecMsg
    Dim result As System.Xml.XmlDocument

    '' -> Seta cabecalho da mensagem
    ''==============================
    nfeCabecMsg.versaoDados = "2.00"
    nfeCabecMsg.cUF = cUF

    cabecalhoSOAP.nfeCabecMsgValue = nfeCabecMsg

    ' -> Endereco de servico do webservice
    '======================================
    cabecalhoSOAP.Url = URLWebService

    '-> Atribui cert digital no cabec do ws
    cabecalhoSOAP.ClientCertificates.Add(Certificate)

    ' -> Executa o webService

    result = New System.Xml.XmlDocument
    ' Reloading OuterXml hands back a new XmlDocument built from the response text.
    result.LoadXml(cabecalhoSOAP.nfeStatusServicoNF2(XML).OuterXml)

    ' -> Retorna XML
    Return result

  End Function

  ''' <summary>
  ''' The body matches SCAN_ConsStatServ line for line.
  ''' </summary>
  Public Function Scan_ConsStatServ_old(ByVal cUF As String, _
                                    ByVal XML As System.Xml.XmlDocument, _
                                    ByVal URLWebService As String, _
                                    ByVal Certificate As System.Security.Cryptography.X509Certificates.X509Certificate2) _
      As System.Xml.XmlDocument

    '----------------------------------------------------------------------------------
    'Parametros
    'cUF                            'código do estado
    'XML As System.Xml.XmlDocument  'XML já montado 
    'Certificate                    'Certificado digital usado na chamada do WS
    ' -> Carrega dados para cabecalho SOAP
    Dim cabecalhoSOAP As New SCAN_StatusServico.NfeStatusServico2
    Dim nfeCabecMsg As New SCAN_StatusServico.nfeCabecMsg
    Dim result As System.Xml.XmlDocument

    '' -> Seta cabecalho da mensagem
    ''==============================
    nfeCabecMsg.versaoDados = "2.00"
    nfeCabecMsg.cUF = cUF

    cabecalhoSOAP.nfeCabecMsgValue = nfeCabecMsg

    '' -> Endereco de servico do webservice
    ''======================================
    cabecalhoSOAP.Url = URLWebService

    '-> Atribui cert digital no cabec do ws
    cabecalhoSOAP.ClientCertificates.Add(Certificate)

    ' -> Executa o webService

    result = New System.Xml.XmlDocument
    result.LoadXml(cabecalhoSOAP.nfeStatusServicoNF2(XML).OuterXml)

    ' -> Retorna XML
    Return result

  End Function

End Module
