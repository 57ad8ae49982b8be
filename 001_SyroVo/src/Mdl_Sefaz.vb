' Sends XML requests to a set of SOAP web services, one public function per operation. Every
' function follows the same sequence. It builds the operation's header object with a data version
' and the caller's cUF, then points a new proxy at URLWebService and attaches the client
' certificate. It then calls the operation with the caller's XML and reparses the returned node
' into a new XmlDocument. No state is kept at module level, so each call is independent and
' creates and configures its own proxy. Errors are rethrown to the caller unchanged in type.
Imports System.Xml

Module Mdl_Sefaz

    '##############################################################################################################
    '############################################ Status Serviço ##################################################
    '##############################################################################################################
    Public Function sefaz_ConsStatServ(ByVal cUF As String, ByVal XML As XmlDocument, ByVal URLWebService As String, ByVal Certificate As Security.Cryptography.X509Certificates.X509Certificate2) As XmlDocument
        Try
            Dim servico As New NFeStatusServico.NfeStatusServico2
            Dim cabec As New NFeStatusServico.nfeCabecMsg
            ' The header declares data version 2.00 whatever the content of XML is, and the caller
            ' has no way to change it for this operation.
            cabec.versaoDados = "2.00"
            ' cUF is copied into the header as given, with no validation, padding or trimming
            ' here.
            cabec.cUF = cUF
            servico.nfeCabecMsgValue = cabec
            servico.Url = URLWebService
            ' The certificate goes into the proxy's client certificate collection, so it can be
            ' offered for client authentication when the proxy connects to URLWebService over
            ' HTTPS.
            servico.ClientCertificates.Add(Certificate)
            Dim xmlRetorno As New XmlDocument
            ' The proxy returns a node, not a document. Its OuterXml is parsed again so the caller
            ' gets a standalone XmlDocument. A reply whose text is not well-formed XML makes
            ' LoadXml throw.
            xmlRetorno.LoadXml(servico.nfeStatusServicoNF2(XML).OuterXml)
            Return xmlRetorno
        Catch ex As Exception
            ' Any failure lands here and is passed on to the caller: proxy setup, the remote call,
            ' a SOAP fault or LoadXml. Nothing is logged, retried or replaced with a default
            ' document.
            Throw ex
        End Try
    End Function

    '##############################################################################################################
    '############################################ Consulta Cadastro ###############################################
    '##############################################################################################################
    Public Function sefaz_NfeConsultaCadastro(ByVal cUF As String, ByVal XML As XmlDocument, ByVal URLWebService As String, ByVal Certificate As Security.Cryptography.X509Certificates.X509Certificate2) As XmlDocument
        Try
            Dim servico As New NfeConsultaCadastro.CadConsultaCadastro2
            Dim cabec As New NfeConsultaCadastro.nfeCabecMsg
            cabec.versaoDados = "2.00"
            cabec.cUF = cUF
            servico.nfeCabecMsgValue = cabec
            servico.Url = URLWebService
            servico.ClientCertificates.Add(Certificate)
            Dim xmlRetorno As New XmlDocument
            ' Same steps as the status function. Only the proxy type and the remote operation
            ' invoked differ, so any change to the shared sequence must be repeated in each
            ' function.
            xmlRetorno.LoadXml(servico.consultaCadastro2(XML).OuterXml)
            Return xmlRetorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    '##############################################################################################################
    '############################################ Recepcao Lote ###################################################
    '##############################################################################################################
    Public Function Sefaz_NfeRecepcao(ByVal cUF As String, ByVal XML As XmlDocument, ByVal URLWebService As String, ByVal Certificate As Security.Cryptography.X509Certificates.X509Certificate2) As XmlDocument
        Try
            Dim servico As New NFeRecepcao.NfeRecepcao2
            Dim cabec As New NFeRecepcao.nfeCabecMsg
            cabec.versaoDados = "2.00"
            cabec.cUF = cUF
            servico.nfeCabecMsgValue = cabec
            servico.Url = URLWebService
            servico.ClientCertificates.Add(Certificate)
            Dim xmlRetorno As New XmlDocument
            ' The lot in XML is sent as-is. The returned document is the service's reply, which
            ' the retorno function below is called with in a separate request.
            xmlRetorno.LoadXml(servico.nfeRecepcaoLote2(XML).OuterXml)
            Return xmlRetorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    '##############################################################################################################
    '############################################ Retorno Lote ####################################################
    '##############################################################################################################
    Public Function Sefaz_NfeRetRecepcao(ByVal cUF As String, ByVal XML As XmlDocument, ByVal URLWebService As String, ByVal Certificate As Security.Cryptography.X509Certificates.X509Certificate2) As XmlDocument
        Try
            Dim servico As New NfeRetRecepcao.NfeRetRecepcao2
            Dim cabec As New NfeRetRecepcao.nfeCabecMsg
            cabec.versaoDados = "2.00"
            cabec.cUF = cUF
            servico.nfeCabecMsgValue = cabec
            servico.Url = URLWebService
            servico.ClientCertificates.Add(Certificate)
            Dim xmlRetorno As New XmlDocument
            xmlRetorno.LoadXml(servico.nfeRetRecepcao2(XML).OuterXml)
            ' Dispose runs only after OuterXml has been copied into xmlRetorno, so the returned
            ' document no longer depends on the proxy. If the call throws, this line is skipped.
            servico.Dispose()
            Return xmlRetorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    Public Function Sefaz_NfeConsultaNFE(ByVal cUF As String, ByVal XML As XmlDocument, ByVal URLWebService As String, ByVal Certificate As Security.Cryptography.X509Certificates.X509Certificate2, Versao As String) As XmlDocument
        Try
            Dim servico As New NfeConsultaNF.NfeConsulta2
            Dim cabec As New NfeConsultaNF.nfeCabecMsg
            ' Unlike the other functions, the header version comes from the caller. For example,
            ' Versao "2.01" is sent verbatim, and an empty or Nothing Versao goes into the header
            ' unchanged.
            cabec.versaoDados = Versao
            cabec.cUF = cUF
            servico.nfeCabecMsgValue = cabec
            servico.Url = URLWebService
            servico.ClientCertificates.Add(Certificate)
            Dim xmlRetorno As New XmlDocument
            ' The caller's XML should declare the same version passed in Versao, since nothing
            ' here checks that the two agree.
            xmlRetorno.LoadXml(servico.nfeConsultaNF2(XML).OuterXml)
            servico.Dispose()
            Return xmlRetorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function Sefaz_NfeCancelamento(ByVal cUF As String, ByVal XML As XmlDocument, ByVal URLWebService As String, ByVal Certificate As Security.Cryptography.X509Certificates.X509Certificate2) As XmlDocument
        Try
            Dim servico As New NfeCancelamento.NfeCancelamento2
            Dim cabec As New NfeCancelamento.nfeCabecMsg
            ' Cancellation keeps the fixed 2.00 header even though the query function above takes
            ' its version from the caller.
            cabec.versaoDados = "2.00"
            cabec.cUF = cUF
            servico.nfeCabecMsgValue = cabec
            servico.Url = URLWebService
            servico.ClientCertificates.Add(Certificate)
            Dim xmlRetorno As New XmlDocument
            ' As in the other functions, the reply is copied before the proxy is disposed, so
            ' disposal cannot affect the returned document.
            xmlRetorno.LoadXml(servico.nfeCancelamentoNF2(XML).OuterXml)
            servico.Dispose()
            Return xmlRetorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    Public Function Sefaz_NfeInutilizacao(ByVal cUF As String, ByVal XML As XmlDocument, ByVal URLWebService As String, ByVal Certificate As Security.Cryptography.X509Certificates.X509Certificate2) As XmlDocument
        Try
            Dim servico As New NFeInutilizacao.NfeInutilizacao2
            Dim cabec As New NFeInutilizacao.nfeCabecMsg
            cabec.versaoDados = "2.00"
            cabec.cUF = cUF
            servico.nfeCabecMsgValue = cabec
            servico.Url = URLWebService
            servico.ClientCertificates.Add(Certificate)
            Dim xmlRetorno As New XmlDocument
            ' The disposal pattern matches the cancellation and query functions: copy the reply,
            ' dispose the proxy, then return.
            xmlRetorno.LoadXml(servico.nfeInutilizacaoNF2(XML).OuterXml)
            servico.Dispose()
            Return xmlRetorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    Public Function Sefaz_NfeRecepcaoEvento(ByVal cUF As String, ByVal XML As XmlDocument, ByVal URLWebService As String, ByVal Certificate As Security.Cryptography.X509Certificates.X509Certificate2) As XmlDocument
        Try
            Dim servico As New nfeRecepcaoEvento.RecepcaoEvento
            Dim cabec As New nfeRecepcaoEvento.nfeCabecMsg
            ' The event, destination query and download functions declare header version 1.00, not
            ' 2.00.
            cabec.versaoDados = "1.00"
            cabec.cUF = cUF
            servico.nfeCabecMsgValue = cabec
            servico.Url = URLWebService
            servico.ClientCertificates.Add(Certificate)
            Dim xmlRetorno As New XmlDocument
            ' The event reply is returned whole. Any per-event results inside it must be read by
            ' the caller from the document.
            xmlRetorno.LoadXml(servico.nfeRecepcaoEvento(XML).OuterXml)
            Return xmlRetorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function Sefaz_NfeConsultaDest(ByVal cUF As String, ByVal XML As XmlDocument, ByVal URLWebService As String, ByVal Certificate As Security.Cryptography.X509Certificates.X509Certificate2) As XmlDocument
        Try
            Dim servico As New NfeConsultaDest.NfeConsultaDest
            Dim cabec As New NfeConsultaDest.nfeCabecMsg
            cabec.versaoDados = "1.00"
            cabec.cUF = cUF
            servico.nfeCabecMsgValue = cabec
            servico.Url = URLWebService
            servico.ClientCertificates.Add(Certificate)
            Dim xmlRetorno As New XmlDocument
            ' Same configuration steps as the event function, with a 1.00 header. Only the proxy
            ' type and the operation invoked differ.
            xmlRetorno.LoadXml(servico.nfeConsultaNFDest(XML).OuterXml)
            Return xmlRetorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function Sefaz_NfeDownloadNF(ByVal cUF As String, ByVal XML As XmlDocument, ByVal URLWebService As String, ByVal Certificate As Security.Cryptography.X509Certificates.X509Certificate2) As XmlDocument
        Try
            Dim servico As New NfeDownloadNF.NfeDownloadNF
            Dim cabec As New NfeDownloadNF.nfeCabecMsg
            cabec.versaoDados = "1.00"
            cabec.cUF = cUF
            servico.nfeCabecMsgValue = cabec
            servico.Url = URLWebService
            servico.ClientCertificates.Add(Certificate)
            Dim xmlRetorno As New XmlDocument
            ' The download reply is returned as one XmlDocument. Any documents carried inside it
            ' are left for the caller to extract and save.
            xmlRetorno.LoadXml(servico.nfeDownloadNF(XML).OuterXml)
            Return xmlRetorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Module
