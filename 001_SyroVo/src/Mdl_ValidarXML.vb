Imports System.Xml
Imports System.Xml.Schema
Imports System.Text
Imports System.IO
Imports Microsoft.Win32

Module Mdl_ValidarXML

    ''' <summary>
    ''' Module-level so ValidationEventHandler can record into them; every call to Valida_XML_NFE
    ''' resets both before reading.
    ''' </summary>
    Private resultado As Boolean
    Dim str As New StringBuilder

    Public Function Valida_XML_NFE(ByVal pathXML As String, ByVal pathSchema As String) As Boolean
        resultado = True
        str = New StringBuilder
        ' Configurações para a validação do arquivo XML
        Dim xmls As New XmlReaderSettings
        ' The handler is attached before reading so every schema problem is collected; with no
        ' handler, XmlReader throws on the first error and the rest go unreported.
        AddHandler xmls.ValidationEventHandler, AddressOf ValidationEventHandler
        Try
            xmls.ValidationType = ValidationType.Schema

            ' Determina qual é o xsd a ser utilizado na validação
            Using schemaReader As XmlReader = XmlReader.Create(pathSchema)
                xmls.Schemas.Add("http://www.portalfiscal.inf.br/nfe", schemaReader)
            End Using
            ' Efetua a leitura do texto em XML
            Using xmlr As XmlReader = XmlReader.Create(pathXML, xmls)
                ' Este laço irá percorer todo o xml para que a validação possa ocorrer
                Do While xmlr.Read
                Loop
            End Using
            ' Se houve erro e foram gravadas informações na variável String então o conteudo é exibido em um MessageBox
            If str.ToString <> "" Then
                MsgBox(str.ToString)
                Grava_Validacao(pathXML)
            End If

            ' False if the handler saw any event, whether a warning or an error.
            Return resultado
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

    End Function

    Public Sub ValidationEventHandler(ByVal sender As Object, ByVal args As System.Xml.Schema.ValidationEventArgs)
        ' Warnings also count as failure, not only errors.
        resultado = False
        '' Caso seja encontrado um erro, este será guardado em uma String para exibição futura
        str.AppendLine("# Erro de Validação :  Linha :" & args.Exception.LineNumber & _
                           " Posição : " & args.Exception.LinePosition & _
                           vbNewLine & " Descrição : " & args.Message & vbNewLine)

        If args.Severity = XmlSeverityType.Warning Then
            MsgBox("Nenhum arquivo de Schema foi encontrado para efetuar a validação...")
        ElseIf args.Severity = XmlSeverityType.Error Then
        End If

        If Not args.Exception Is Nothing Then
        End If

    End Sub

    Private Sub Grava_Validacao(pathXML As String)

        Dim regNFe As RegistryKey

        regNFe = Registry.CurrentUser.OpenSubKey("nfe", True)
        Dim CaminhoPrincipal As String
        Dim Arquivo As String
        CaminhoPrincipal = regNFe.GetValue("PathPrincipal")
        regNFe.Close()

        Arquivo = System.IO.Path.GetFileNameWithoutExtension(pathXML)
        System.IO.Directory.CreateDirectory(CaminhoPrincipal + "\nfe\Erros\")

        Dim filename As String = CaminhoPrincipal + "\nfe\Erros\" + Arquivo + "-Erro.txt"

        If System.IO.File.Exists(filename) Then
            ' OpenOrCreate does not truncate, so without this delete a shorter report would leave
            ' the tail of an older, longer one in the file.
            System.IO.File.Delete(filename)
        End If

        Dim fs As New FileStream(filename, FileMode.OpenOrCreate)
        ' Encoding.Default is the machine's ANSI code page.
        Dim sw As New StreamWriter(fs, System.Text.Encoding.Default)
        sw.WriteLine(str.ToString)
        sw.Close()

    End Sub

End Module
