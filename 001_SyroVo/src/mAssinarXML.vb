' Produces enveloped XML-DSig signatures with an X.509 certificate. Each routine loads the file
' with insignificant whitespace dropped and external resolution off, and digests it through an
' enveloped-signature transform followed by C14N. It then embeds the certificate in KeyInfo and
' appends the Signature element as the last child of the root. The certificate comes from the
' caller, except in AssinarDocumentoXML, which finds it in the current user's personal store by
' strNumeroSerialCertificado, so that field has to be set first. The routines other than
' Assinar_old catch exceptions, show the message in a MsgBox and return False, while Assinar_old
' lets them reach the caller. A tag-count check gates signing in all but AssinarDocumento_XML_old.
Imports System.Text
Imports System.Xml
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography.Xml
Imports System.Security.Cryptography
Imports System.IO

''' <summary>
''' Signing routines for XML files. Each saves the signed copy as
''' &lt;folder&gt;\assinado\&lt;name&gt;-assinado.xml, and all except Assinar_old then move the
''' input to &lt;folder&gt;\Gerados\&lt;name&gt;.xml, so the input path no longer exists
''' afterwards. assinar references one element by its Id; the others sign the whole document.
''' </summary>
Module mAssinarXML


    ''' <summary>
    ''' Shared between calls and read only by AssinarDocumentoXML, which matches it against the
    ''' serial numbers in the store. It stays Nothing until some caller assigns it.
    ''' </summary>
    Public strNumeroSerialCertificado As String = Nothing   'REPRESENTA O NUMERO DE SERIE DO CERTIFICADO. SEGUNDO ROTINA EXTRAÍDA DE: http://svn.code.sf.net/p/projetonfe/code/branches/v31/ , ESSE VALOR DEVE SER COLOCADO APENAS NUMEROS HEXADECIMAIS E SEM ESPAÇO

    ''' <summary>
    ''' Signs the single element whose tag name is RefUri (a tag name, not a URI) by referencing its
    ''' Id attribute. It writes the result to the assinado folder and moves the input to Gerados.
    ''' Returns True on success, and False when the tag repeats or any step throws, with a MsgBox in
    ''' both cases.
    ''' </summary>
    Public Function assinar(ByVal NomeArquivo As String, ByVal RefUri As String, ByVal X509Cert As X509Certificate2) As Boolean
        Dim resultado As String = ""
        Dim strRaizNome As String
        Try
            Dim codret As Int32 = 0
            Dim docXML As New XmlDocument()
            ' PreserveWhitespace False drops insignificant whitespace at load, so the signature
            ' covers the compacted text that is later written out. XmlResolver Nothing stops Load
            ' from fetching external DTDs or entities.
            docXML.PreserveWhitespace = False
            docXML.XmlResolver = Nothing


            'carrega o xml a ser assinado
            docXML.Load(NomeArquivo)
            Dim qtdeTAG As Integer
            ' codret and resultado only feed the message box. With no match, the Item(0)
            ' access below throws and this text is shown beside the exception; a repeated tag
            ' shows it alone and returns False.
            qtdeTAG = docXML.GetElementsByTagName(RefUri).Count
            If qtdeTAG = 0 Then
                codret = 4
                resultado = "A tag de assinatura " & RefUri.Trim() & " inexiste"
            ElseIf qtdeTAG > 1 Then
                codret = 5
                resultado = "A tag de assinatura " & RefUri.Trim() & " não é unica"
                MsgBox(resultado)
                Return False
            End If

            'cria o objeto SignedXml com base no objeto XML carregado
            Dim sXML As New SignedXml(docXML)

            ' The certificate must carry an accessible private key. Without one SigningKey is left
            ' empty, ComputeSignature then throws, and the catch returns False.
            sXML.SigningKey = X509Cert.PrivateKey
            Dim reference As New Reference()

            Dim xmlAttrCollection As XmlAttributeCollection
            xmlAttrCollection = docXML.GetElementsByTagName(RefUri).Item(0).Attributes
            ' Only an attribute named exactly "Id" counts. Its value becomes a same-document
            ' reference, e.g. Id="A1" gives Uri "#A1", so the digest covers that element and its
            ' descendants rather than the whole file.
            For Each xmlAttr As XmlAttribute In xmlAttrCollection
                If xmlAttr.Name = "Id" Then reference.Uri = "#" + xmlAttr.InnerText
            Next

            ' Add an enveloped transformation to the reference.
            Dim env As XmlDsigEnvelopedSignatureTransform = New XmlDsigEnvelopedSignatureTransform()
            ' Order matters here. The enveloped transform first removes the Signature element from
            ' the digested content, which lets the signature be appended inside the signed
            ' document afterwards without changing the digest. C14N then fixes the exact byte form
            ' that is hashed.
            reference.AddTransform(env)

            Dim c14 As XmlDsigC14NTransform = New XmlDsigC14NTransform()
            reference.AddTransform(c14)

            sXML.AddReference(reference)

            'gera a assinatura
            Dim keyInfo As New KeyInfo()
            ' KeyInfoX509Data embeds the signer's certificate in the Signature, so a verifier can
            ' take the public key from the document itself.
            keyInfo.AddClause(New KeyInfoX509Data(X509Cert))
            sXML.KeyInfo = keyInfo
            sXML.ComputeSignature()

            'obtem a assinatura do XML
            Dim xmlDigitalSignature As XmlElement = sXML.GetXml()
            ' GetXml builds the element outside docXML, so ImportNode copies it in before
            ' appending. It lands as the last child of the root, not inside the referenced
            ' element.
            docXML.DocumentElement.AppendChild(docXML.ImportNode(xmlDigitalSignature, True))

            Dim docXMLAssinado As New XmlDocument()
            docXMLAssinado = New XmlDocument()
            docXMLAssinado.PreserveWhitespace = False
            ' docXMLAssinado ends up pointing at docXML itself, so what is written below is the
            ' signed document just built.
            docXMLAssinado = docXML

            Dim DiretorioArquivo As String = System.IO.Path.GetDirectoryName(NomeArquivo)
            strRaizNome = System.IO.Path.GetFileNameWithoutExtension(NomeArquivo)
            ' CreateDirectory does nothing when the folder already exists, so repeated runs do not
            ' fail here.
            System.IO.Directory.CreateDirectory(DiretorioArquivo & "\assinado")
            System.IO.Directory.CreateDirectory(DiretorioArquivo & "\Gerados")

            ' The doubled separator collapses, so this names the assinado folder created above.
            Dim strCaminhoSalvoAssinatura As String = DiretorioArquivo & "\assinado\\" & strRaizNome & "-assinado.xml"
            Dim strCaminhoSalvoGerado As String = DiretorioArquivo & "\Gerados\\" & strRaizNome & ".xml"

            ' The delete is required because FileMode.OpenOrCreate does not truncate. Without it,
            ' a shorter new signature file would keep trailing bytes of the previous one and be
            ' malformed XML.
            If System.IO.File.Exists(strCaminhoSalvoAssinatura) Then System.IO.File.Delete(strCaminhoSalvoAssinatura)
            Dim oFileStreamAssinatura As FileStream = New FileStream(strCaminhoSalvoAssinatura, FileMode.OpenOrCreate)


            ' UTF8Encoding(False) writes UTF-8 without a byte-order mark. WriteLine adds a line
            ' break after the root element, outside the signed content.
            Dim oStreamWriterAssinatura As New StreamWriter(oFileStreamAssinatura, New UTF8Encoding(False))

            oStreamWriterAssinatura.WriteLine(docXMLAssinado.OuterXml)
            ' Closing the writer also closes the FileStream under it, releasing the signed file.
            oStreamWriterAssinatura.Close()

            ' File.Move throws when the destination exists, hence the delete. If the move itself
            ' fails, the signed copy is already on disk, yet the catch returns False.
            If System.IO.File.Exists(strCaminhoSalvoGerado) Then System.IO.File.Delete(strCaminhoSalvoGerado)

            System.IO.File.Move(NomeArquivo, strCaminhoSalvoGerado)

            resultado = "Assinatura realizada com sucesso"
            assinar = True
        Catch ex As Exception
            MsgBox(resultado & vbNewLine & ex.Message)
            assinar = False
        End Try
    End Function

    ''' <summary>
    ''' Performs the same signing as assinar but has no Try and no As clause. It therefore returns
    ''' an Object holding a Boolean and lets load, signing and save errors reach the caller. A
    ''' missing or repeated tag returns False with no message, and the input file stays where it
    ''' was.
    ''' </summary>
    Public Function Assinar_old(ByVal NomeArquivo As String, ByVal RefUri As String, ByVal X509Cert As X509Certificate2)
        Dim codret As Int32 = 0
        Dim qtdeTAG As Integer
        Dim resultado = ""
        Dim tagAlgoritmo As String
        tagAlgoritmo = X509Cert.GetKeyAlgorithm().ToString()
        Dim docXML As New XmlDocument()
        docXML.PreserveWhitespace = False
        docXML.XmlResolver = Nothing

        docXML.Load(NomeArquivo)
        qtdeTAG = docXML.GetElementsByTagName(RefUri).Count
        If qtdeTAG = 0 Then
            codret = 4
            resultado = "A Tag de assinatura " & RefUri & " não existe."
            Return False
        ElseIf qtdeTAG > 1 Then
            codret = 5
            resultado = "A Tag de assinatura " & RefUri & " não é unica."
            Return False
        End If
        Dim sXML As New SignedXml((docXML))
        Dim reference As Reference
        Dim envel As XmlDsigEnvelopedSignatureTransform
        Dim c14 As XmlDsigC14NTransform
        Dim xmlDigitalSignature As XmlElement
        Dim xmlAttrCollection As XmlAttributeCollection

        sXML.SigningKey = X509Cert.PrivateKey

        reference = New Reference

        xmlAttrCollection = docXML.GetElementsByTagName(RefUri).Item(0).Attributes
        For Each xmlAttr As XmlAttribute In xmlAttrCollection
            If xmlAttr.Name = "Id" Then reference.Uri = "#" + xmlAttr.InnerText
        Next

        envel = New XmlDsigEnvelopedSignatureTransform()
        reference.AddTransform(envel)

        c14 = New XmlDsigC14NTransform()
        reference.AddTransform(c14)

        sXML.AddReference(reference)

        Dim keyInfo As New KeyInfo()
        keyInfo.AddClause(New KeyInfoX509Data(X509Cert))
        sXML.KeyInfo = keyInfo

        sXML.ComputeSignature()
        xmlDigitalSignature = sXML.GetXml()
        docXML.DocumentElement.AppendChild(docXML.ImportNode(xmlDigitalSignature, True))

        Dim docXMLAssinado As New XmlDocument()
        docXMLAssinado.PreserveWhitespace = False
        docXMLAssinado = docXML

        Dim DiretorioArquivo As String = System.IO.Path.GetDirectoryName(NomeArquivo)
        Dim raiz_nome As String
        raiz_nome = System.IO.Path.GetFileNameWithoutExtension(NomeArquivo)
        ' Windows paths are case-insensitive, so "\Assinado" here and "\assinado" in the save path
        ' name the same folder.
        System.IO.Directory.CreateDirectory(DiretorioArquivo & "\Assinado")

        Dim StrCaminhoSalvo As String = DiretorioArquivo & "\assinado\\" & raiz_nome & "-assinado.xml"

        ' XmlDocument.Save overwrites any existing file of that name, so no delete is needed
        ' before it.
        docXMLAssinado.Save(StrCaminhoSalvo)

        Return True
    End Function

    ''' <summary>
    ''' Signs the whole document with a caller-supplied certificate, using TagXML only to require
    ''' that exactly one element of that name exists. When the count is not 1, nothing is written or
    ''' moved and the function returns its default False without a message.
    ''' </summary>
    Public Function AssinarDocumento_XML(ArqXMLAssinar As String, TagXML As String, Certificate As X509Certificate2) As Boolean
        Try
            Dim arqXMLPathCompleto As String
            Dim RaizNomeArquivo As String
            Dim TxtTag As String


            'isto foi feito para já conseguir gerar o arquivo de saída com o nome certo, o nome de saída é o mesmo de envio do xml, conforme manual.

            arqXMLPathCompleto = ArqXMLAssinar
            RaizNomeArquivo = System.IO.Path.GetFileNameWithoutExtension(ArqXMLAssinar)


            TxtTag = TagXML
            ' Reading the file as text first makes a missing or locked input throw here, and the
            ' catch reports it.
            Dim reader As StreamReader = File.OpenText(arqXMLPathCompleto)
            Dim xmlfile As String
            xmlfile = reader.ReadToEnd()
            reader.Close()

            Dim cert As X509Certificate2 = New X509Certificate2
            cert = Certificate

            Dim doc As XmlDocument = New XmlDocument()
            doc.PreserveWhitespace = False
            doc.XmlResolver = Nothing
            doc.Load(ArqXMLAssinar)
            If doc.GetElementsByTagName(TxtTag).Count = 1 Then

                Dim signedXml As SignedXml = New SignedXml(doc)
                signedXml.SigningKey = cert.PrivateKey
                Dim reference As Reference = New Reference()
                ' An empty Uri references the whole document that contains the signature. The
                ' digest therefore covers everything the enveloped transform leaves, not just the
                ' TagXML element.
                reference.Uri = ""
                Dim env As XmlDsigEnvelopedSignatureTransform = New XmlDsigEnvelopedSignatureTransform()
                reference.AddTransform(env)
                Dim c14 As XmlDsigC14NTransform = New XmlDsigC14NTransform()
                reference.AddTransform(c14)
                signedXml.AddReference(reference)
                Dim keyInfo As KeyInfo = New KeyInfo()
                keyInfo.AddClause(New KeyInfoX509Data(cert))
                signedXml.KeyInfo = keyInfo
                signedXml.ComputeSignature()
                Dim xmlDigitalSignature As XmlElement = signedXml.GetXml()
                doc.DocumentElement.AppendChild(doc.ImportNode(xmlDigitalSignature, True))

                Dim DiretorioArquivo As String = System.IO.Path.GetDirectoryName(ArqXMLAssinar)
                Dim raiz_nome As String
                raiz_nome = System.IO.Path.GetFileNameWithoutExtension(ArqXMLAssinar)
                System.IO.Directory.CreateDirectory(DiretorioArquivo & "\Assinado")
                If System.IO.File.Exists(DiretorioArquivo & "\assinado\\" & raiz_nome & "-assinado.xml") Then System.IO.File.Delete(DiretorioArquivo & "\assinado\\" & raiz_nome & "-assinado.xml")


                ' StreamWriter(path) writes UTF-8 without a byte-order mark and replaces any
                ' existing file. Write adds no trailing line break, unlike WriteLine in assinar.
                Dim SW_2 As StreamWriter = New StreamWriter(DiretorioArquivo & "\assinado\\" & raiz_nome & "-assinado.xml")

                SW_2.Write(doc.OuterXml)
                SW_2.Close()
                SW_2.Dispose()


                ' The doubled separators collapse when Windows resolves the path, so this is the
                ' same Gerados folder that assinar uses. File.Move cannot overwrite, hence the
                ' delete.
                If System.IO.File.Exists(DiretorioArquivo & "\\gerados\\" & raiz_nome & ".xml") Then System.IO.File.Delete(DiretorioArquivo & "\\gerados\\" & raiz_nome & ".xml")

                System.IO.Directory.CreateDirectory(DiretorioArquivo & "\\gerados\\")
                System.IO.File.Move(ArqXMLAssinar, DiretorioArquivo & "\\gerados\\" & raiz_nome & ".xml")

                ' Set only on this branch, so any other path that does not throw leaves the
                ' default False.
                AssinarDocumento_XML = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            AssinarDocumento_XML = False
        End Try


    End Function

    ''' <summary>
    ''' Follows the same steps as AssinarDocumento_XML without the tag-count check, so TagXML has no
    ''' effect and any loadable document is signed and moved. True is set whenever every step
    ''' completes.
    ''' </summary>
    Public Function AssinarDocumento_XML_old(ArqXMLAssinar As String, TagXML As String, Certificate As X509Certificate2) As Boolean
        Try
            Dim arqXMLPathCompleto As String
            Dim TxtTag As String

            arqXMLPathCompleto = ArqXMLAssinar

            TxtTag = TagXML
            Dim reader As StreamReader = File.OpenText(arqXMLPathCompleto)
            Dim xmlfile As String
            xmlfile = reader.ReadToEnd()
            reader.Close()

            Dim cert As X509Certificate2
            cert = Certificate

            Dim doc As XmlDocument = New XmlDocument
            doc.PreserveWhitespace = False
            doc.XmlResolver = Nothing
            doc.Load(ArqXMLAssinar)
            Dim signedXml As SignedXml = New SignedXml(doc)
            signedXml.SigningKey = cert.PrivateKey
            Dim reference As Reference = New Reference()
            reference.Uri = ""
            Dim env As XmlDsigEnvelopedSignatureTransform = New XmlDsigEnvelopedSignatureTransform()
            reference.AddTransform(env)
            Dim c14 As XmlDsigC14NTransform = New XmlDsigC14NTransform()
            reference.AddTransform(c14)
            signedXml.AddReference(reference)
            Dim keyInfo As KeyInfo = New KeyInfo()
            keyInfo.AddClause(New KeyInfoX509Data(cert))
            signedXml.KeyInfo = keyInfo
            signedXml.ComputeSignature()

            Dim xmlDigitalSignature As XmlElement = signedXml.GetXml()
            doc.DocumentElement.AppendChild(doc.ImportNode(xmlDigitalSignature, True))

            Dim DiretorioArquivo As String = System.IO.Path.GetDirectoryName(ArqXMLAssinar)
            Dim raiz_nome As String
            raiz_nome = System.IO.Path.GetFileNameWithoutExtension(ArqXMLAssinar)
            System.IO.Directory.CreateDirectory(DiretorioArquivo & "\Assinado")
            If System.IO.File.Exists(DiretorioArquivo & "\assinado\\" & raiz_nome & "-assinado.xml") Then System.IO.File.Delete(DiretorioArquivo & "\assinado\\" & raiz_nome & "-assinado.xml")


            Dim SW_2 As StreamWriter = New StreamWriter(DiretorioArquivo & "\assinado\\" & raiz_nome & "-assinado.xml")

            SW_2.Write(doc.OuterXml)
            SW_2.Close()
            SW_2.Dispose()


            If System.IO.File.Exists(DiretorioArquivo & "\\gerados\\" & raiz_nome & ".xml") Then System.IO.File.Delete(DiretorioArquivo & "\\gerados\\" & raiz_nome & ".xml")

            System.IO.Directory.CreateDirectory(DiretorioArquivo & "\\gerados\\")
            System.IO.File.Move(ArqXMLAssinar, DiretorioArquivo & "\\gerados\\" & raiz_nome & ".xml")

            AssinarDocumento_XML_old = True

        Catch ex As Exception
            MsgBox(ex.Message)
            AssinarDocumento_XML_old = False
        End Try
    End Function

    ''' <summary>
    ''' Works like AssinarDocumento_XML, but the certificate comes from the store instead of a
    ''' parameter. Returns False with no message when no certificate matches or the tag count is not
    ''' 1, and returns False after a MsgBox when anything throws.
    ''' </summary>
    Public Function AssinarDocumentoXML(ArqXMLAssinar As String, TagXML As String) As Boolean
        Try

            Dim arqXMLPathCompleto As String
            Dim TxtTag As String

            arqXMLPathCompleto = ArqXMLAssinar


            TxtTag = TagXML
            Dim reader As StreamReader = File.OpenText(arqXMLPathCompleto)
            Dim xmlfile As String
            xmlfile = reader.ReadToEnd()
            reader.Close()

            'store
            Dim coll As X509Certificate2Collection = Nothing
            Dim cert As X509Certificate2 = New X509Certificate2
            ' "My" is the personal store; OpenExistingOnly makes a missing store throw instead
            ' of being created.
            Dim store As New X509Store("My", StoreLocation.CurrentUser)
            store.Open(OpenFlags.OpenExistingOnly)
            ' validOnly True keeps only certificates that pass chain validation. An expired or
            ' untrusted certificate with the right serial therefore gives an empty collection
            ' rather than a signature.
            coll = store.Certificates.Find(X509FindType.FindBySerialNumber, strNumeroSerialCertificado, True)
            store.Close()




            If coll.Count > 0 Then

                ' When several certificates match, the first one in the collection is used.
                cert = coll(0)

                Dim doc As XmlDocument = New XmlDocument()
                doc.PreserveWhitespace = False
                doc.XmlResolver = Nothing
                doc.Load(ArqXMLAssinar)

                If doc.GetElementsByTagName(TxtTag).Count = 1 Then

                    Dim signedXml As SignedXml = New SignedXml(doc)
                    signedXml.SigningKey = cert.PrivateKey
                    Dim reference As Reference = New Reference()
                    reference.Uri = ""
                    Dim env As XmlDsigEnvelopedSignatureTransform = New XmlDsigEnvelopedSignatureTransform()
                    reference.AddTransform(env)
                    Dim c14 As XmlDsigC14NTransform = New XmlDsigC14NTransform()
                    reference.AddTransform(c14)
                    signedXml.AddReference(reference)
                    Dim keyInfo As KeyInfo = New KeyInfo()
                    keyInfo.AddClause(New KeyInfoX509Data(cert))
                    signedXml.KeyInfo = keyInfo
                    signedXml.ComputeSignature()
                    Dim xmlDigitalSignature As XmlElement = signedXml.GetXml()
                    doc.DocumentElement.AppendChild(doc.ImportNode(xmlDigitalSignature, True))


                    Dim DiretorioArquivo As String = System.IO.Path.GetDirectoryName(ArqXMLAssinar)
                    Dim raiz_nome As String
                    raiz_nome = System.IO.Path.GetFileNameWithoutExtension(ArqXMLAssinar)
                    System.IO.Directory.CreateDirectory(DiretorioArquivo & "\Assinado")
                    If System.IO.File.Exists(DiretorioArquivo & "\assinado\\" & raiz_nome & "-assinado.xml") Then System.IO.File.Delete(DiretorioArquivo & "\assinado\\" & raiz_nome & "-assinado.xml")


                    Dim SW_2 As StreamWriter = New StreamWriter(DiretorioArquivo & "\assinado\\" & raiz_nome & "-assinado.xml")

                    SW_2.Write(doc.OuterXml)
                    SW_2.Close()
                    SW_2.Dispose()
                    If System.IO.File.Exists(DiretorioArquivo & "\\gerados\\" & raiz_nome & ".xml") Then System.IO.File.Delete(DiretorioArquivo & "\\gerados\\" & raiz_nome & ".xml")

                    System.IO.Directory.CreateDirectory(DiretorioArquivo & "\\gerados\\")
                    System.IO.File.Move(ArqXMLAssinar, DiretorioArquivo & "\\gerados\\" & raiz_nome & ".xml")
                    AssinarDocumentoXML = True
                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
            AssinarDocumentoXML = False
        End Try
    End Function

End Module
