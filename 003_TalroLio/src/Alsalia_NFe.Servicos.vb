' Sends signed NF-e SOAP requests and stores the replies: receipt query, batch submission, events
' (correction letter, cancellation, manifest), number voiding and download, plus a reader that
' copies company data out of a reply file. Every request method follows one path: check inputs,
' pick a certificate if none is set, build or generate the XML (signing, wrapping and validating
' it where needed), call BuscaURL, send the document over SOAP 1.2, then write the reply and read
' it back. The methods share class state rather than passing values: NomeArquivo, NFeTexto,
' Enviado, Retorno, TextoRetorno, XMLDoc, oCertificado, the URL fields and NFeMotivo. Because of
' this, each step depends on the name or document the previous step left in those fields. Every
' method traps exceptions, shows a message box and returns an empty string or False.
Imports System.IO
Imports System.Text
Imports System.Security
Imports System.Threading
Imports System.Xml
Imports System.Xml.XPath
Imports System.Xml.Schema
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography.Xml
Imports System.Runtime.InteropServices

Partial Public Class Alsalia_NFe
    Inherits Alsalia_Funcao
    Implements NFEletronica

    ''' <summary>
    ''' Gets the result of a submitted batch from its receipt number. The return value is empty when
    ''' the environment or receipt is missing and when an exception occurs. It is a fixed error text
    ''' when no certificate can be chosen. Otherwise it is NFeMotivo, read from the saved reply.
    ''' </summary>
    Public Function ConsultarRecibo() As String Implements NFEletronica.ConsultarRecibo
        Try
            TextoRetorno = ""
            ConsultarRecibo = ""

            If Ambiente <= 0 Then
                MsgBox("Você precisa selecionar o ambiente de consulta.", MsgBoxStyle.Information, "TalroLio")
                Exit Function
            End If
            If NFeRecibo <= 0 Then
                MsgBox("Você precisa informar o número do recibo de consulta da NFe.", MsgBoxStyle.Information, "TalroLio")
                Exit Function
            End If

            ' A certificate is requested only while Certificado is empty, so once one is set,
            ' later calls reuse oCertificado without prompting again.
            If Certificado = "" Then
                If Not CertificadoSelecionar() Then
                    MsgBox("Você precisa selecionar o certificado digital para realizar a consulta de status.", MsgBoxStyle.Information, "TalroLio")
                    ConsultarRecibo = "Erro, não foi selecionado um certificado valido"
                    Exit Function
                End If
            End If

            Dim _Servico As New RetRecepcao2.nfeCabecMsg
            _Servico.cUF = Estado
            _Servico.versaoDados = "2.00"
            ' BuscaURL must run before the client is built, because the next line reads
            ' URLRetRecepcao. Every method here keeps that order.
            BuscaURL()

            Dim Servico As New RetRecepcao2.NfeRetRecepcao2(URLRetRecepcao)
            Servico.nfeCabecMsgValue = _Servico
            ' Timeout is in milliseconds, so the call waits up to 100 seconds before failing into
            ' the Catch.
            Servico.Timeout = 100000
            Servico.ClientCertificates.Add(oCertificado)
            Servico.SoapVersion = Web.Services.Protocols.SoapProtocolVersion.Soap12

            ' Any non-empty string from XMLGerar ends the call here with an empty result and no
            ' message from this method.
            If XMLGerar("NfeRetRecepcao") <> "" Then Exit Function

            Retorno = Servico.nfeRetRecepcao2(Enviado)

            TextoRetorno = Retorno.OuterXml
            ' The name is set before XMLGravar, and the same name is passed to Ler_XMLRetorno. For
            ' example, receipt 123 gives LocalRetorno & "123-pro-rec.xml".
            NomeArquivo = LocalRetorno & NFeRecibo & "-pro-rec.xml"
            XMLGravar(TextoRetorno)
            ConsultarRecibo = TextoRetorno

            Ler_XMLRetorno(NomeArquivo)
            ' Replaces the raw XML assigned three lines above, so callers receive NFeMotivo rather
            ' than the reply text.
            ConsultarRecibo = NFeMotivo

            ' Runs last, after the saved reply has been read, so it sees whatever Ler_XMLRetorno
            ' left in the shared fields.
            LerRetornoEnviar()

        Catch
            ConsultarRecibo = ""
            MsgBox("Erro no sistema nº.: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Submits a batch built from the files in LstArquivo and returns NFeMotivo from the saved
    ''' reply. It returns an empty string when the state, environment, certificate or file list is
    ''' missing, or when anything throws.
    ''' </summary>
    Public Function NFeEnviar() As String Implements NFEletronica.NFeEnviar
        Try
            NFeEnviar = String.Empty
            If Estado <= 0 Then
                MsgBox("Você precisa selecionar o estado de consulta.", MsgBoxStyle.Information, "TalroLio")
                Exit Function
            End If

            If Ambiente <= 0 Then
                MsgBox("Você precisa selecionar o ambiente de consulta.", MsgBoxStyle.Information, "TalroLio")
                Exit Function
            End If

            If Certificado = "" Then
                If Not CertificadoSelecionar() Then
                    MsgBox("Você precisa selecionar o certificado digital para realizar a consulta de status.", MsgBoxStyle.Information, "TalroLio")
                    Exit Function
                End If
            End If

            ' An empty file list stops the call before any batch is built or any request is sent.
            If LstArquivo.Count = 0 Then
                MsgBox("Você não selecionou nenhum arquivo para monta o Lote da NFe.", MsgBoxStyle.Critical, "TalroLio")
                Exit Function
            End If

            ' Must precede the LoadXml below, which reads the document named by NomeArquivo as it
            ' stands after this call.
            GerarLoteNFe(LstArquivo)

            Dim _Servico As New Recepcao2.nfeCabecMsg
            _Servico.cUF = Estado
            _Servico.versaoDados = "2.00"
            BuscaURL()

            Dim Servico As New Recepcao2.NfeRecepcao2(URLRecepcao)
            Servico.nfeCabecMsgValue = _Servico
            Servico.Timeout = 100000
            Servico.ClientCertificates.Add(oCertificado)
            Servico.SoapVersion = Web.Services.Protocols.SoapProtocolVersion.Soap12

            Enviado.LoadXml(XMLToString(NomeArquivo))

            Retorno = Servico.nfeRecepcaoLote2(Enviado)
            TextoRetorno = Retorno.OuterXml
            ' The reply is stored under the batch number. For example, NFeLote 45 gives
            ' LocalRetorno & "45-rec.xml".
            NomeArquivo = LocalRetorno & NFeLote & "-rec.xml"
            XMLGravar(TextoRetorno)

            Ler_XMLRetorno(NomeArquivo)

            NFeEnviar = NFeMotivo

        Catch Ex As Exception
            NFeEnviar = String.Empty
            MsgBox("Erro no processo Envio NFe nº.: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Sends an event through the event service and returns NFeMotivo. The steps are: generate,
    ''' sign in place, wrap in envEvento, write, validate, send, then join the request and reply
    ''' into procEventoNFe and save it.
    ''' </summary>
    Public Function NFeEvento() As String Implements NFEletronica.NFeEvento
        Try
            NFeEvento = String.Empty

            If Ambiente = "" Then
                MsgBox("Você precisa informar o ambiente do cancelamento.", MsgBoxStyle.Information, "TalroLio")
                Exit Function
            End If

            If Certificado = "" Then
                If Not CertificadoSelecionar() Then
                    MsgBox("Você precisa selecionar o certificado digital para realizar a consulta de status.", MsgBoxStyle.Information, "TalroLio")
                    Exit Function
                End If
            End If

            ' The same path is given as source and target, so the generated file is signed where
            ' it lies before its evento element is copied out.
            If XMLGerar("NfeEvento") <> "" Then Exit Function
            XMLAssinar(NomeArquivo, NomeArquivo)


            ' The batch number is built from year, month, day, hour, minute and second.
            NFeTexto = "<?xml version=""1.0"" encoding=""utf-8""?>" & _
                "<envEvento versao=""1.00"" xmlns=""http://www.portalfiscal.inf.br/nfe"">" & _
                "<idLote>" & ZeroEsquerda(Format(Date.Now, "yyyyMMddHHmmss"), 15) & "</idLote>"

            ' Only the first evento element is copied into the envelope. If none exists,
            ' nListEvento(0) throws and the method returns an empty string.
            XMLDoc.Load(NomeArquivo)
            Dim nListEvento As XmlNodeList = XMLDoc.GetElementsByTagName("evento")
            NFeTexto = NFeTexto & nListEvento(0).OuterXml & "</envEvento>"

            XMLGravar(NFeTexto)
            Tempo(1000)

            ' Validation reads NomeArquivo, the same name that was current when the envelope text
            ' was passed to XMLGravar, against the schema folder in LocalEsquema.
            If Not XMLValidar(NomeArquivo, LocalEsquema) Then
                MsgBox("Erro na pré validação da Carta de Correção da NFe.", MsgBoxStyle.Critical, "TalroLio")
                Exit Function
            End If

            Dim _Servico As New Evento.nfeCabecMsg
            _Servico.cUF = Estado
            ' Event requests declare version 1.00 in the header, while the receipt, batch and
            ' voiding calls declare 2.00.
            _Servico.versaoDados = "1.00"
            BuscaURL()

            Dim Servico As New Evento.RecepcaoEvento(URLEvento)
            Servico.nfeCabecMsgValue = _Servico
            Servico.Timeout = 100000
            Servico.ClientCertificates.Add(oCertificado)
            Servico.SoapVersion = Web.Services.Protocols.SoapProtocolVersion.Soap12


            Enviado.LoadXml(XMLToString(NomeArquivo))

            Retorno = Servico.nfeRecepcaoEvento(Enviado)
            TextoRetorno = Retorno.OuterXml

            NFeTexto = "<?xml version=""1.0"" encoding=""UTF-8""?>" & _
            "<procEventoNFe versao=""1.00"" xmlns=""http://www.portalfiscal.inf.br/nfe"">"

            ' The processed document pairs the evento that was actually sent (taken from Enviado,
            ' not XMLDoc) with the first retEvento of the reply. A reply without retEvento throws
            ' and yields an empty result.
            Dim nListEvento1 As XmlNodeList = Enviado.GetElementsByTagName("evento")
            NFeTexto = NFeTexto & nListEvento1(0).OuterXml
            Dim nListEvento2 As XmlNodeList = Retorno.GetElementsByTagName("retEvento")
            NFeTexto = NFeTexto & nListEvento2(0).OuterXml & "</procEventoNFe>"

            ' The name is the 110110- prefix plus a timestamp to the second, with T copied
            ' literally. Two events saved within the same second get the same name, and
            ' NFeManifesto uses this same pattern and folder.
            NomeArquivo = LocalAutoriza & "110110-" & Format(Date.Now, "yyyyMMddTHHmmss") & "-procEventoNfe.xml"
            XMLGravar(NFeTexto)

            Ler_XMLRetorno(NomeArquivo)
            NFeEvento = NFeMotivo

        Catch Ex As Exception
            NFeEvento = String.Empty
            MsgBox("Erro no sistema nº.: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Same sequence as NFeEvento, but XMLGerar is given "NfeCancelamento". The processed event is
    ''' stored in LocalCancela under a 110111- prefix instead of in LocalAutoriza.
    ''' </summary>
    Public Function NFeCancelar() As String Implements NFEletronica.NFeCancelar
        Try
            NFeCancelar = String.Empty

            If Ambiente = "" Then
                MsgBox("Você precisa informar o ambiente do cancelamento.", MsgBoxStyle.Information, "TalroLio")
                Exit Function
            End If

            If Certificado = "" Then
                If Not CertificadoSelecionar() Then
                    MsgBox("Você precisa selecionar o certificado digital para realizar a consulta de status.", MsgBoxStyle.Information, "TalroLio")
                    Exit Function
                End If
            End If

            If XMLGerar("NfeCancelamento") <> "" Then Exit Function
            XMLAssinar(NomeArquivo, NomeArquivo)

            ' The 14-digit timestamp is passed to ZeroEsquerda with width 15 to fill the idLote
            ' element.
            NFeTexto = "<?xml version=""1.0"" encoding=""utf-8""?>" & _
            "<envEvento versao=""1.00"" xmlns=""http://www.portalfiscal.inf.br/nfe"">" & _
            "<idLote>" & ZeroEsquerda(Format(Date.Now, "yyyyMMddHHmmss"), 15) & "</idLote>"

            XMLDoc.Load(NomeArquivo)
            Dim nListCanc As XmlNodeList = XMLDoc.GetElementsByTagName("evento")
            NFeTexto = NFeTexto & nListCanc(0).OuterXml & "</envEvento>"

            XMLGravar(NFeTexto)
            Tempo(1000)

            If Not XMLValidar(NomeArquivo, LocalEsquema) Then
                MsgBox("Erro na pré validação do XML de Cancelamento da NFe.", MsgBoxStyle.Critical, "TalroLio")
                Exit Function
            End If

            Dim _Servico As New Evento.nfeCabecMsg
            _Servico.cUF = Estado
            _Servico.versaoDados = "1.00"
            BuscaURL()

            Dim Servico As New Evento.RecepcaoEvento(URLEvento)
            Servico.nfeCabecMsgValue = _Servico
            Servico.Timeout = 100000
            Servico.ClientCertificates.Add(oCertificado)
            Servico.SoapVersion = Web.Services.Protocols.SoapProtocolVersion.Soap12


            Enviado.LoadXml(XMLToString(NomeArquivo))

            Retorno = Servico.nfeRecepcaoEvento(Enviado)
            TextoRetorno = Retorno.OuterXml

            NFeTexto = "<?xml version=""1.0"" encoding=""UTF-8""?>" & _
            "<procEventoNFe versao=""1.00"" xmlns=""http://www.portalfiscal.inf.br/nfe"">"

            ' If either list is empty, indexing (0) throws and the Catch returns an empty string,
            ' even though the service call has already completed.
            Dim nListCancProck As XmlNodeList = Enviado.GetElementsByTagName("evento")
            NFeTexto = NFeTexto & nListCancProck(0).OuterXml
            Dim nListCancRet As XmlNodeList = Retorno.GetElementsByTagName("retEvento")
            NFeTexto = NFeTexto & nListCancRet(0).OuterXml & "</procEventoNFe>"

            'Salvar o XML da Nota Cancelada no Diretório de Cancelamento
            NomeArquivo = LocalCancela & "110111-" & Format(Date.Now, "yyyyMMddTHHmmss") & "-procEventoCancelamentoNfe.xml"
            XMLGravar(NFeTexto)

            Ler_XMLRetorno(NomeArquivo)
            NFeCancelar = NFeMotivo

        Catch Ex As Exception
            NFeCancelar = String.Empty
            MsgBox("Erro no sistema nº.: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Same sequence as NFeEvento, but XMLGerar is given "NfeManifesto" and a different validation
    ''' message is shown. The output lands in LocalAutoriza with the same 110110- name pattern.
    ''' </summary>
    Public Function NFeManifesto() As String Implements NFEletronica.NFeManifesto
        Try
            NFeManifesto = String.Empty

            If Ambiente = "" Then
                MsgBox("Você precisa informar o ambiente do cancelamento.", MsgBoxStyle.Information, "TalroLio")
                Exit Function
            End If

            If Certificado = "" Then
                If Not CertificadoSelecionar() Then
                    MsgBox("Você precisa selecionar o certificado digital para realizar a consulta de status.", MsgBoxStyle.Information, "TalroLio")
                    Exit Function
                End If
            End If

            If XMLGerar("NfeManifesto") <> "" Then Exit Function
            XMLAssinar(NomeArquivo, NomeArquivo)

            ' Like the other event methods, the batch id comes from the clock, so two envelopes
            ' built in the same second share an idLote.
            NFeTexto = "<?xml version=""1.0"" encoding=""utf-8""?>" & _
            "<envEvento versao=""1.00"" xmlns=""http://www.portalfiscal.inf.br/nfe"">" & _
            "<idLote>" & ZeroEsquerda(Format(Date.Now, "yyyyMMddHHmmss"), 15) & "</idLote>"

            XMLDoc.Load(NomeArquivo)
            Dim nListMani As XmlNodeList = XMLDoc.GetElementsByTagName("evento")
            NFeTexto = NFeTexto & nListMani(0).OuterXml & "</envEvento>"

            XMLGravar(NFeTexto)
            Tempo(1000)

            If Not XMLValidar(NomeArquivo, LocalEsquema) Then
                MsgBox("Erro na pré validação do MANIFESTO da NFe.", MsgBoxStyle.Critical, "TalroLio")
                Exit Function
            End If

            Dim _Servico As New Evento.nfeCabecMsg
            _Servico.cUF = Estado
            _Servico.versaoDados = "1.00"
            BuscaURL()

            Dim Servico As New Evento.RecepcaoEvento(URLEvento)
            Servico.nfeCabecMsgValue = _Servico
            Servico.Timeout = 100000
            Servico.ClientCertificates.Add(oCertificado)
            Servico.SoapVersion = Web.Services.Protocols.SoapProtocolVersion.Soap12

            Enviado.LoadXml(XMLToString(NomeArquivo))

            Retorno = Servico.nfeRecepcaoEvento(Enviado)
            TextoRetorno = Retorno.OuterXml

            NFeTexto = "<?xml version=""1.0"" encoding=""UTF-8""?>" & _
            "<procEventoNFe versao=""1.00"" xmlns=""http://www.portalfiscal.inf.br/nfe"">"

            Dim nListMani1 As XmlNodeList = Enviado.GetElementsByTagName("evento")
            NFeTexto = NFeTexto & nListMani1(0).OuterXml
            Dim nListMani2 As XmlNodeList = Retorno.GetElementsByTagName("retEvento")
            NFeTexto = NFeTexto & nListMani2(0).OuterXml & "</procEventoNFe>"

            'Salvar o XML da MANIFESTO no Diretório de Autorizadas 
            NomeArquivo = LocalAutoriza & "110110-" & Format(Date.Now, "yyyyMMddTHHmmss") & "-procEventoNfe.xml"
            XMLGravar(NFeTexto)

            Ler_XMLRetorno(NomeArquivo)
            NFeManifesto = NFeMotivo

        Catch Ex As Exception
            NFeManifesto = String.Empty
            MsgBox("Erro no sistema nº.: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Voids a number range. Unlike the event methods, the signed file is validated and sent as is,
    ''' with no envEvento wrapper and no Tempo pause, using the version 2.00 voiding service.
    ''' </summary>
    Public Function NFeInutilizar() As String Implements NFEletronica.NFeInutilizar
        Try
            NFeInutilizar = String.Empty

            TextoRetorno = String.Empty
            If Ambiente = "" Then
                MsgBox("Você precisa informar o ambiente do cancelamento.", MsgBoxStyle.Information, "TalroLio")
                Exit Function
            End If

            If Certificado = "" Then
                If Not CertificadoSelecionar() Then
                    MsgBox("Você precisa selecionar o certificado digital para realizar a consulta de status.", MsgBoxStyle.Information, "TalroLio")
                    ' This is the one failure path here that returns text instead of an empty
                    ' string. The caller can tell a missing certificate apart from other early
                    ' exits.
                    NFeInutilizar = "Erro, não foi selecionado um certificado valido"
                    Exit Function
                End If
            End If

            If XMLGerar("NfeInutilizacao") <> "" Then Exit Function
            XMLAssinar(NomeArquivo, NomeArquivo)

            If Not XMLValidar(NomeArquivo, LocalEsquema) Then
                MsgBox("Erro na pré validação da NFe.", MsgBoxStyle.Critical, "TalroLio")
                Exit Function
            End If

            Dim _Servico As New Inutilizacao2.nfeCabecMsg
            _Servico.cUF = Estado
            _Servico.versaoDados = "2.00"
            BuscaURL()

            Dim Servico As New Inutilizacao2.NfeInutilizacao2(URLInutilizacao)
            Servico.nfeCabecMsgValue = _Servico
            Servico.Timeout = 100000
            Servico.ClientCertificates.Add(oCertificado)
            Servico.SoapVersion = Web.Services.Protocols.SoapProtocolVersion.Soap12

            Enviado.LoadXml(XMLToString(NomeArquivo))

            Retorno = Servico.nfeInutilizacaoNF2(Enviado)
            TextoRetorno = Retorno.OuterXml

            ' Runs before the reply is written to disk, so it can only work from state already set
            ' by the call, such as Retorno or TextoRetorno.
            LerRetornoInutilizar()

            ' The file name carries only the timestamp, with no range or key, so it is unique only
            ' to the second.
            NomeArquivo = LocalRetorno & Format(Date.Now, "yyyyMMddTHHmmss") & "-procInutNFe.xml"
            XMLGravar(TextoRetorno)

            Ler_XMLRetorno(NomeArquivo)
            NFeInutilizar = NFeMotivo

        Catch Ex As Exception
            NFeInutilizar = String.Empty
            MsgBox("Erro no sistema nº.: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Checks environment, state, key and certificate, generates and validates the request, then
    ''' stores the first nfeProc of the reply under the key in LocalEntrada. The function result is
    ''' String.Empty on every path; the outcome goes to the saved file and to the fields set by
    ''' Ler_XMLRetorno.
    ''' </summary>
    Public Function NFeDownload() As String Implements NFEletronica.NFeDownload
        Try
            NFeDownload = String.Empty

            If Ambiente = "" Then
                MsgBox("Você precisa informar o ambiente do cancelamento.", MsgBoxStyle.Information, "TalroLio")
                Exit Function
            End If
            If Ambiente <= 0 Then
                MsgBox("Você precisa selecionar o ambiente de consulta.", MsgBoxStyle.Information, "TalroLio")
                Exit Function
            End If
            If Estado <= 0 Then
                MsgBox("Você precisa selecionar o estado de consulta.", MsgBoxStyle.Information, "TalroLio")
                Exit Function
            End If
            If NFeChave = "" Then
                MsgBox("Você precisa selecionar informar a chave da NFe.", MsgBoxStyle.Information, "TalroLio")
                Exit Function
            End If
            If Certificado = "" Then
                If Not CertificadoSelecionar() Then
                    MsgBox("Você precisa selecionar o certificado digital para realizar a consulta de status.", MsgBoxStyle.Information, "TalroLio")
                    Exit Function
                End If
            End If

            If XMLGerar("NfeDownload") <> "" Then Exit Function

            If Not XMLValidar(NomeArquivo, LocalEsquema) Then
                MsgBox("Erro na pré validação do XML de Download.", MsgBoxStyle.Critical, "TalroLio")
                Exit Function
            End If

            Dim _Servico As New NfeDownload2.nfeCabecMsg
            _Servico.cUF = Estado
            _Servico.versaoDados = "1.00"
            BuscaURL()
            ' An empty URL from BuscaURL shows a message and skips the request entirely. No
            ' exception is raised, so nothing is written.
            If URLDownloadNF = "" Then
                MsgBox("Erro ao localizar endereço WebService.", MsgBoxStyle.Critical, "TalroLio")
            Else
                Dim Servico As New NfeDownload2.NfeDownloadNF(URLDownloadNF)
                Servico.nfeCabecMsgValue = _Servico
                Servico.Timeout = 100000
                Servico.ClientCertificates.Add(oCertificado)
                Servico.SoapVersion = Web.Services.Protocols.SoapProtocolVersion.Soap12

                Retorno = Servico.nfeDownloadNF(Enviado)

                NFeTexto = "<?xml version=""1.0"" encoding=""UTF-8""?>"

                ' Only the first nfeProc element is kept, behind a fresh XML declaration. If the
                ' reply has none, nlist(0) throws into the Catch.
                Dim nlist As XmlNodeList = Retorno.GetElementsByTagName("nfeProc")
                NFeTexto = NFeTexto & nlist(0).OuterXml

                ' For example, key K gives LocalEntrada & K & "-proc-NFe.xml".
                NomeArquivo = LocalEntrada & NFeChave & "-proc-NFe.xml"
                XMLGravar(NFeTexto)

                Ler_XMLRetorno(NomeArquivo)
            End If

        Catch Ex As Exception
            NFeDownload = String.Empty
            MsgBox("Erro no sistema nº.: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information, "TalroLio")
        End Try


    End Function
    ''' <summary>
    ''' Copies company details from the XML file at Arquivo into the Cad_ fields and returns True,
    ''' or returns False after showing a message. Fields whose elements are absent keep their
    ''' previous values, because nothing resets them first.
    ''' </summary>
    Public Function Ler_ConsultaCadastro(ByVal Arquivo As String) As Boolean
        Dim Ret As Boolean
        Dim Xml As XmlTextReader = Nothing
        Try
            ' Opening with ReadWrite access throws if the file is missing or cannot be opened.
            ' That failure reaches the Catch and returns False before any parsing. The stream is
            ' closed at once and followed by a 100 ms pause.
            Using fileStream As System.IO.FileStream = System.IO.File.Open(Arquivo, FileMode.Open, FileAccess.ReadWrite, FileShare.Write)
                fileStream.Close()
                Threading.Thread.Sleep(100)
            End Using

            Xml = New XmlTextReader(Arquivo)
            ' With no resolver, external references such as a DTD are not fetched while reading.
            Xml.XmlResolver = Nothing

            ' Each matching element is followed by a Read() that moves to the next node, whose
            ' Value is taken. For text content this is the text; for an empty element it is
            ' whatever node follows, often an empty string or whitespace. Names are matched with
            ' any prefix included. A later element with the same name overwrites an earlier one,
            ' so the last CNPJ in the file wins.
            Do While (Xml.Read)
                If Xml.NodeType = XmlNodeType.Element Then
                    If Xml.Name = "xNome" Then
                        Xml.Read()
                        Cad_Razao = Xml.Value
                    ElseIf Xml.Name = "xLgr" Then
                        Xml.Read()
                        Cad_Endereco = Xml.Value
                    ElseIf Xml.Name = "nro" Then
                        Xml.Read()
                        Cad_Numero = Xml.Value
                    ElseIf Xml.Name = "xBairro" Then
                        Xml.Read()
                        Cad_Bairro = Xml.Value
                    ElseIf Xml.Name = "cMun" Then
                        Xml.Read()
                        ' Only the city code is trimmed; every other field is stored exactly as
                        ' read.
                        Cad_CodCidade = Trim(Xml.Value)
                    ElseIf Xml.Name = "xMun" Then
                        Xml.Read()
                        Cad_Cidade = Xml.Value
                    ElseIf Xml.Name = "CEP" Then
                        Xml.Read()
                        Cad_CEP = Xml.Value
                    ElseIf Xml.Name = "CNPJ" Then
                        Xml.Read()
                        Cad_CNPJ = Xml.Value
                    ElseIf Xml.Name = "IE" Then
                        Xml.Read()
                        Cad_Inscricao = Xml.Value
                    ElseIf Xml.Name = "UF" Then
                        Xml.Read()
                        Cad_Estado = Xml.Value
                    ElseIf Xml.Name = "CNAE" Then
                        Xml.Read()
                        Cad_Cnae = Xml.Value
                    End If
                End If
            Loop
            Xml.Close()
            Xml = Nothing
            Ret = True

        Catch Ex As Exception
            MsgBox("Erro no processo Ler XML Retorno nº.: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information, "TalroLio")
            ' The reader may still be open when parsing fails partway. Fields already assigned
            ' before the failure keep their new values even though False is returned.
            If Xml IsNot Nothing Then Xml.Close()
            Ret = False
        End Try

        Return Ret
    End Function

End Class
