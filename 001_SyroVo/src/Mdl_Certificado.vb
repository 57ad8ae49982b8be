' Picks a signing certificate from the current user's personal certificate store and uses it to
' add an XML-DSig enveloped signature to one element of an XML file, which is then saved as a
' separate file. A caller first gets a certificate from SelecionarCertificado, either by serial
' number or through the Windows picker dialog. It then passes that certificate, the file path and
' the element's tag name to AssinarDocumento_XML. There is no shared state, and each selection
' call opens and closes its own store. Selection failures surface as thrown exceptions, while
' signing failures are shown in message boxes and reported as a False return.
Imports System.IO
Imports System.Xml
Imports ws.wsdl.NFE3100
Imports System.Security.Cryptography
Imports System.Security.Cryptography.xml
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.Marshal
Imports System.Xml.Serialization
Imports System.Text
Imports System.Data.OleDb
Imports System.Security.Cryptography.X509Certificates
Module Mdl_Certificado
    ''' <summary>
    ''' Returns a certificate that is valid now and allows digital signing. An empty CerSerie goes
    ''' straight to the picker. A serial that is not among the filtered certificates makes the loop
    ''' clear CerSerie and run again, so the second pass shows the picker instead of failing.
    ''' Cancelling the picker throws.
    ''' </summary>
    Public Function SelecionarCertificado(ByVal CerSerie As String) As X509Certificate2

        Dim CertSelecionado As New X509Certificate2
        Dim Certificado1, Certificado2 As X509Certificate2Collection
        Dim store As X509Store

        Try
            Do
                ' A new store object is created on each pass because the not-found branch closes
                ' the previous one before looping.
                store = New X509Store("My", StoreLocation.CurrentUser)
                store.Open(OpenFlags.OpenExistingOnly)

                ' Passing validOnly True to both Find calls also drops certificates that fail
                ' chain validation, so the serial search and the picker only see certificates that
                ' pass both filters.
                Certificado1 = store.Certificates.Find(X509FindType.FindByTimeValid, DateTime.Now(), True)
                Certificado1 = Certificado1.Find(X509FindType.FindByKeyUsage, X509KeyUsageFlags.DigitalSignature, True)

                If (CerSerie = "") Then
                    Certificado2 = X509Certificate2UI.SelectFromCollection(Certificado1, "Certificados Digitais", "Selecione o Certificado Digital para uso no aplicativo", X509SelectionFlag.SingleSelection)
                    If Certificado2.Count = 0 Then
                        CertSelecionado.Reset()
                        Throw New Exception("Nenhum certificado digital foi selecionado ou o certificado selecionado está com problemas.")
                    Else
                        CertSelecionado = Certificado2.Item(0)
                    End If
                    Exit Do
                Else
                    ' The serial is searched only within the already filtered set, so an expired
                    ' or non-signing certificate with this serial counts as not found.
                    Certificado2 = Certificado1.Find(X509FindType.FindBySerialNumber, CerSerie, True)
                    If Certificado2.Count = 0 Then
                        CertSelecionado.Reset()

                    Else
                        CertSelecionado = Certificado2.Item(0)
                        Exit Do
                    End If
                    ' Clearing the serial sends the next pass to the picker branch, which leaves
                    ' by Exit Do or by throwing, so the loop runs at most twice.
                    CerSerie = ""
                    store.Close()
                End If
            Loop While (True)
            Return CertSelecionado
        Catch ex As Exception
            ' Callers get a plain Exception with the same text; the original exception type and
            ' stack trace are not kept.
            Throw New Exception(ex.Message())
        Finally
            If store IsNot Nothing Then store.Close()
        End Try

    End Function

    ''' <summary>
    ''' Uses the same filtering as SelecionarCertificado, but an unknown serial throws "Certificado
    ''' digital não encontrado" instead of falling back to the picker.
    ''' </summary>
    Public Function SelecionarCertificado_old(ByVal CerSerie As String) As X509Certificate2

        Dim CertSelecionado As New X509Certificate2
        Dim Certificado1, Certificado2 As X509Certificate2Collection
        Dim store As X509Store

        Try
            store = New X509Store("My", StoreLocation.CurrentUser)
            store.Open(OpenFlags.OpenExistingOnly)

            Certificado1 = store.Certificates.Find(X509FindType.FindByTimeValid, DateTime.Now(), True)
            Certificado1 = Certificado1.Find(X509FindType.FindByKeyUsage, X509KeyUsageFlags.DigitalSignature, True)

            If (CerSerie = "") Then
                Certificado2 = X509Certificate2UI.SelectFromCollection(Certificado1, "Certificados Digitais", "Selecione o Certificado Digital para uso no aplicativo", X509SelectionFlag.SingleSelection)
                If Certificado2.Count = 0 Then
                    CertSelecionado.Reset()
                    Throw New Exception("Nenhum certificado digital foi selecionado ou o certificado selecionado está com problemas.")
                Else
                    CertSelecionado = Certificado2.Item(0)
                End If
            Else
                Certificado2 = Certificado1.Find(X509FindType.FindBySerialNumber, CerSerie, True)
                If Certificado2.Count = 0 Then
                    CertSelecionado.Reset()
                    Throw New Exception("Certificado digital não encontrado")
                Else
                    CertSelecionado = Certificado2.Item(0)
                End If
            End If
            Return CertSelecionado
        Catch ex As Exception
            Throw New Exception(ex.Message())
        Finally
            If store IsNot Nothing Then store.Close()
        End Try

    End Function

    ''' <summary>
    ''' Signs the single element whose tag name equals RefUri, referencing it by its Id attribute,
    ''' and writes a copy into an Assinado subfolder while leaving the input file untouched. Returns
    ''' True on success; on any failure it shows a message box and returns False.
    ''' </summary>
    Public Function AssinarDocumento_XML(ByVal NomeArquivo As String, ByVal RefUri As String, ByVal X509Cert As X509Certificate2) As Boolean
        Dim resultadoProcesso As String = "Assinatura realizada com sucesso"
        Try
            Dim elementoAssinatura As System.Xml.XmlElement
            Dim tempoXML As New XmlDocument
            Dim xmlDoc As New XmlDocument
            Dim signedXml As SignedXml
            Dim reference As Reference
            Dim atributo As XmlAttribute
            Dim enveloped As XmlDsigEnvelopedSignatureTransform
            Dim xmlDigitalSignature As XmlDsigC14NTransform
            Dim keyInfo As KeyInfo
            Dim xmlSave As FileStream
            Dim escreveArquivo As StreamWriter
            Dim caminhoArquivo As String
            Dim arquivoSemExtensao As String
            Dim arquivoAssinado As String
            Dim ResultadoCout As Integer = 0
            Dim TotalTags As Integer

            xmlDoc = New XmlDocument()
            ' Whitespace is discarded on load, so the saved file does not keep the source's
            ' indentation.
            xmlDoc.PreserveWhitespace = False
            xmlDoc.Load(NomeArquivo)

            'verifica se exite somente uma tag de assinatura

            TotalTags = xmlDoc.GetElementsByTagName(RefUri).Count()
            ' Zero matches do not return here. The missing-tag text stays in resultadoProcesso, so
            ' the failure raised when the element is looked up below is reported with this text in
            ' the catch.
            If TotalTags = 0 Then
                ResultadoCout = 4
                resultadoProcesso = "A tag de assinatura " & RefUri.Trim & " inexiste"

            ElseIf TotalTags > 1 Then
                ResultadoCout = 5
                resultadoProcesso = "A tag de assinatura " & RefUri.Trim & " não é unica"
                MsgBox(resultadoProcesso, MsgBoxStyle.OkOnly)
                Return False
            End If

            'Cria o objeto SignedXml baseado em um elemento XML
            signedXml = New SignedXml(xmlDoc)
            signedXml.SigningKey = X509Cert.PrivateKey

            'Cria uma referência
            reference = New Reference()

            ' Builds a same-document reference; for example, Id="abc" gives "#abc". If the element
            ' has no Id attribute, reference.Uri stays unset.
            For Each atributo In xmlDoc.GetElementsByTagName(RefUri).Item(0).Attributes
                If atributo.Name = "Id" Then reference.Uri = "#" & atributo.InnerText
            Next

            ' The enveloped transform leaves the Signature element out of the digest, because that
            ' element is later appended inside the same document. C14N then canonicalizes the
            ' content before hashing.
            enveloped = New XmlDsigEnvelopedSignatureTransform()
            reference.AddTransform(enveloped)

            xmlDigitalSignature = New XmlDsigC14NTransform()
            reference.AddTransform(xmlDigitalSignature)

            ' Adiciona o objeto Reference ao SignedXml.
            signedXml.AddReference(reference)

            ' Cria um objeto KeyInfo e adiciona uma cláusula KeyInfoX509Data a ele.
            keyInfo = New KeyInfo()
            ' Embeds the signer's certificate so a verifier can take the public key from the
            ' signature itself.
            keyInfo.AddClause(New KeyInfoX509Data(X509Cert))
            signedXml.KeyInfo = keyInfo

            ' Calcula a assinatura
            signedXml.ComputeSignature()

            ' Pega o elemento XML que representa a assinatura e o importa para o documento XML
            elementoAssinatura = signedXml.GetXml()
            ' The Signature element becomes the last child of the root element, not a child of the
            ' referenced element.
            xmlDoc.DocumentElement.AppendChild(xmlDoc.ImportNode(elementoAssinatura, True))

            'Salva o XML assinado
            tempoXML = New XmlDocument()
            tempoXML = New XmlDocument
            tempoXML.PreserveWhitespace = False
            ' tempoXML now points at xmlDoc itself, so the text written below is the signed
            ' document.
            tempoXML = xmlDoc

            caminhoArquivo = System.IO.Path.GetDirectoryName(NomeArquivo)
            arquivoSemExtensao = System.IO.Path.GetFileNameWithoutExtension(NomeArquivo)

            System.IO.Directory.CreateDirectory(caminhoArquivo & "\Assinado")
            ' For example, C:\notas\nf1.xml is saved as nf1-assinado.xml inside C:\notas\assinado.
            arquivoAssinado = caminhoArquivo & "\assinado\\" & arquivoSemExtensao & "-assinado.xml"

            xmlSave = New FileStream(arquivoAssinado, FileMode.Create)
            ' The file is written as UTF-8 without a byte order mark. FileMode.Create overwrites
            ' an earlier signed file of the same name, and closing the writer also closes the
            ' FileStream.
            escreveArquivo = New StreamWriter(xmlSave, New System.Text.UTF8Encoding(False))
            escreveArquivo.WriteLine(tempoXML.OuterXml)
            escreveArquivo.Close()
            Return True
        Catch ex As Exception
            ' The first line of this message is either the default success text or the missing-tag
            ' text set above, followed by the exception's own message.
            MsgBox(resultadoProcesso & vbNewLine & ex.Message(), MsgBoxStyle.OkOnly)
            Return False
        End Try
    End Function

End Module
