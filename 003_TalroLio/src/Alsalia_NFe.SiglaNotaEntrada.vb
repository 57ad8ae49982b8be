' Handles the NF-e operations for the state code, the status query and the import of an NF-e file,
' all through the shared state of the partial class. VerSigla and XML_Entrada fill fields such as
' Estado, Ambiente and NFeChave. ConsultarNota then reads those fields to build a SOAP 1.2
' request, send it and read the reply back from disk. Every public method reports errors through a
' MsgBox instead of throwing.
Imports System.Web.Services.Protocols
Imports System.Security.Cryptography
Imports System.Xml
Imports System.Web
Imports System.Web.Services
Imports System.Xml.Schema
Imports System.Data.SqlClient
Imports TalroLio.Consulta2

Partial Public Class Alsalia_NFe
    Inherits Alsalia_Funcao

    ''' <summary>
    ''' Maps a two-letter state abbreviation to its numeric code by setting Estado. For example,
    ''' "SP" gives 35. An unknown or lowercase abbreviation leaves Estado as it was and returns that
    ''' earlier value.
    ''' </summary>
    Public Function VerSigla(ByVal Sigla As String) As String Implements NFEletronica.VerSigla
        If Sigla = "RO" Then Estado = 11
        If Sigla = "AC" Then Estado = 12
        If Sigla = "AM" Then Estado = 13
        If Sigla = "RR" Then Estado = 14
        If Sigla = "PA" Then Estado = 15
        If Sigla = "AP" Then Estado = 16
        If Sigla = "TO" Then Estado = 17

        If Sigla = "MA" Then Estado = 21
        If Sigla = "PI" Then Estado = 22
        If Sigla = "CE" Then Estado = 23
        If Sigla = "RN" Then Estado = 24

        If Sigla = "PB" Then Estado = 25
        If Sigla = "PE" Then Estado = 26
        If Sigla = "AL" Then Estado = 27
        If Sigla = "SE" Then Estado = 28

        If Sigla = "BA" Then Estado = 29

        If Sigla = "MG" Then Estado = 31
        If Sigla = "ES" Then Estado = 32
        If Sigla = "RJ" Then Estado = 33
        If Sigla = "SP" Then Estado = 35

        If Sigla = "PR" Then Estado = 41
        If Sigla = "SC" Then Estado = 42
        If Sigla = "RS" Then Estado = 43

        If Sigla = "MS" Then Estado = 50
        If Sigla = "MT" Then Estado = 51
        If Sigla = "GO" Then Estado = 52
        If Sigla = "DF" Then Estado = 53
        Return Estado
    End Function

    Public Function ConsultarNota() As String Implements NFEletronica.ConsultarNota
        Dim lo_Cabecalho As nfeCabecMsg
        Dim lo_Consulta As NfeConsulta2

        Try
            ConsultarNota = String.Empty

            ' The checks run in this order, and each failure exits with the String.Empty set just
            ' above, so an empty result means the query was not sent.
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

            ' A certificate is asked for only when none is set yet.
            If Certificado = "" Then
                If Not Me.CertificadoSelecionar() Then
                    MsgBox("Você precisa selecionar o certificado digital para realizar a consulta de status.", MsgBoxStyle.Information, "TalroLio")
                    Return String.Empty
                End If
            End If

            lo_Cabecalho = New nfeCabecMsg
            ' The header carries the numeric state code, so Estado must be valid by now.
            lo_Cabecalho.cUF = Estado
            lo_Cabecalho.versaoDados = "2.00"

            Me.BuscaURL()

            lo_Consulta = New NfeConsulta2(URLConsultaProtocolo)
            lo_Consulta.nfeCabecMsgValue = lo_Cabecalho
            ' The timeout is in milliseconds, so the call waits up to 100 seconds.
            lo_Consulta.Timeout = 100000
            lo_Consulta.ClientCertificates.Add(oCertificado)
            lo_Consulta.SoapVersion = SoapProtocolVersion.Soap12

            ' A non-empty result from XMLGerar stops the query before it is sent. Enviado is the
            ' message passed to nfeConsultaNF2.
            If Me.XMLGerar("NfeConsultaNota") <> "" Then Exit Function
            Retorno = lo_Consulta.nfeConsultaNF2(Enviado)

            TextoRetorno = Retorno.OuterXml

            ' The name has the form LocalRetorno + yyyyMMddTHHmmss + "-" + key + "-sit.xml". It is
            ' assigned before XMLGravar, and the same name is passed to Ler_XMLRetorno.
            NomeArquivo = LocalRetorno & Format(DateTime.Now, "yyyyMMddTHHmmss") & "-" & NFeChave & "-sit.xml"
            Me.XMLGravar(TextoRetorno)

            Me.Ler_XMLRetorno(NomeArquivo)

            ' Returns NFeMotivo as it stands after Ler_XMLRetorno.
            Return NFeMotivo

        Catch ex As Exception
            ' Inside Catch, Err still describes the caught exception.
            MsgBox("Erro no sistema nº.: " & CStr(Err.Number) & " - " & Err.Description, MsgBoxStyle.Information, "TalroLio")
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Loads an NF-e XML file and copies its key, emission type, environment, state, issuer data,
    ''' batch and protocol into the class fields. It returns False if any step throws.
    ''' </summary>
    Public Function XML_Entrada(ByVal Arquivo As String) As Boolean Implements NFEletronica.XML_Entrada
        Try
            Dim xmlNota As New XmlDocument
            xmlNota.Load(Arquivo)

            Dim rEditNota As XmlNodeList

            rEditNota = xmlNota.GetElementsByTagName("infNFe")

            Dim nNode As XmlNode
            Dim nElement As XmlElement

            ' With several infNFe elements, the last one wins.
            For Each nNode In rEditNota
                nElement = CType(nNode, XmlElement)

                If nElement.HasAttributes Then
                    ' Mid is 1-based, so this drops the first three characters: an Id of "ABC123"
                    ' gives "123". If Id is absent, the code throws and the method returns False.
                    NFeChave = Mid(nElement.Attributes("Id").InnerText, 4, 255)
                End If

                Dim rEdit As XmlNodeList

                rEdit = nElement.GetElementsByTagName("ide")

                For Each nNode2 As XmlNode In rEdit
                    Dim nElement2 As XmlElement = CType(nNode2, XmlElement)

                    ' A missing tpEmis, tpAmb or cUF throws here, and the method returns False.
                    TpEmissao = nElement2.GetElementsByTagName("tpEmis")(0).InnerText
                    Ambiente = nElement2.GetElementsByTagName("tpAmb")(0).InnerText
                    Estado = nElement2.GetElementsByTagName("cUF")(0).InnerText
                Next

                Dim rEditx As XmlNodeList

                rEditx = nElement.GetElementsByTagName("emit")

                For Each nNode3 As XmlNode In rEditx
                    Dim nElement3 As XmlElement = CType(nNode3, XmlElement)

                    Cad_CNPJ = nElement3.GetElementsByTagName("CNPJ")(0).InnerText
                    Cad_Razao = nElement3.GetElementsByTagName("xNome")(0).InnerText
                    ' xFant is optional. The ?. operator yields Nothing when it is absent.
                    Cad_Fantasia = nElement3.GetElementsByTagName("xFant")(0)?.InnerText
                Next
            Next

            ' enviNFe and infProt are optional. When they are absent, NFeLote and NFeProtocolo
            ' keep their earlier values.
            rEditNota = xmlNota.GetElementsByTagName("enviNFe")

            For Each nNode In rEditNota
                nElement = CType(nNode, XmlElement)
                NFeLote = nElement.GetElementsByTagName("idLote")(0).InnerText
            Next

            rEditNota = xmlNota.GetElementsByTagName("infProt")

            For Each nNode In rEditNota
                nElement = CType(nNode, XmlElement)
                NFeProtocolo = nElement.GetElementsByTagName("nProt")(0).InnerText
            Next

            XML_Entrada = True

        Catch ex As Exception
            XML_Entrada = False
            MsgBox("Erro no sistema nº.: " & CStr(Err.Number) & " - " & Err.Description, MsgBoxStyle.Information, "TalroLio")
        End Try

    End Function

End Class
