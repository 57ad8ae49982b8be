' Queries a state tax authority's taxpayer register through a SOAP 1.2 web service that
' authenticates with a client certificate. It also reads NF-e files and cancellation replies into
' shared members of the partial class. ConsultarCadastro checks the environment, state and
' certificate, then builds the header and resolves the URL. It then sends Enviado, saves the reply
' to a timestamped file and branches on NFeStatus. LerNFe loads key, environment, emission type,
' state, lot and protocol from a file. LerRetornoCancelar parses TextoRetorno and, for each
' accepted cancellation, produces the distribution XML.
Imports System.Net.HttpWebRequest
Imports System.Security.Cryptography.X509Certificates
Imports System.Web.Services.Protocols
Imports System.Xml
Imports System.Xml.Serialization
Imports System.IO
Imports System.IO.StreamReader
Imports System.ServiceModel
Imports System.Security.Cryptography
Imports System.Resources
Imports System.Security.Cryptography.Pkcs
Imports System.Security.Cryptography.Xml
Imports System.ComponentModel
Imports System.Security.Cryptography.X509Certificates.X509Store
Imports System.Web.Services
Imports <xmlns:ns="http://www.portalfiscal.inf.br/nfe">

Partial Public Class Alsalia_NFe
    Inherits Alsalia_Funcao
    Implements NFEletronica

#Region "Consultar Cadastro de Contribuintes"
    Public Function ConsultarCadastro() As String Implements NFEletronica.ConsultarCadastro
        Try
            ConsultarCadastro = String.Empty
            ' A zero or negative Ambiente or Estado aborts before any network work, leaving the
            ' empty string as the result.
            If Ambiente <= 0 Then
                MsgBox("Você precisa selecionar o ambiente de consulta.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "TalroLio")
                Exit Function
            End If

            If Estado <= 0 Then
                MsgBox("Você precisa selecionar o estado de consulta.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "TalroLio")
                Exit Function
            End If

            ' Unlike the earlier checks, a failed certificate selection returns error text instead
            ' of an empty string.
            If Certificado = String.Empty Then
                If Not CertificadoSelecionar() Then
                    MsgBox("Você precisa selecionar o certificado digital para realizar a consulta de status.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "TalroLio")
                    Return "Erro, não foi selecionado um certificado valido"
                End If
            End If

            Dim Caminho As New ConsultaCadastro.nfeCabecMsg
            Caminho.cUF = Estado
            Caminho.versaoDados = "2.00"

            ' BuscaURL must run first, because the client constructor below takes
            ' URLConsultaCadastro.
            BuscaURL()

            Dim SERVICEraiz = New ConsultaCadastro.CadConsultaCadastro2(URLConsultaCadastro)
            SERVICEraiz.nfeCabecMsgValue = Caminho
            ' Timeout is in milliseconds, so 100000 allows 100 seconds.
            SERVICEraiz.Timeout = 100000
            SERVICEraiz.ClientCertificates.Add(oCertificado)
            SERVICEraiz.SoapVersion = System.Web.Services.Protocols.SoapProtocolVersion.Soap12
            ' Any non-empty text from XMLGerar aborts, so Enviado is sent only when generation
            ' reported nothing.
            If XMLGerar("NFeConsultaCAD") <> "" Then Exit Function

            Retorno = SERVICEraiz.consultaCadastro2(Enviado)

            TextoRetorno = Retorno.OuterXml
            ' The pattern yields a 15-character stamp with a literal T between date and time, so
            ' saved replies sort chronologically.
            NomeArquivo = LocalRetorno & Format(Date.Now(), "yyyyMMddTHHmmss") & "-ret-cons-cad.xml"
            XMLGravar(TextoRetorno)
            ' NFeStatus is compared after this read of the saved file, so the read must come
            ' before the branch.
            Call Ler_XMLRetorno(NomeArquivo)

            If NFeStatus = "259" Then
                'cStat = 259 = CNPJ da consulta não cadastrado na Unidade Federativa
                MsgBox("CNPJ da consulta não cadastrado como contribuinte na UF.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "TalroLio")
            ElseIf NFeStatus = "111" Then
                ' Only status 111 leads to parsing the register details; every status other than
                ' 111 and 259 shows the generic error.
                Ler_ConsultaCadastro(NomeArquivo)
            Else
                MsgBox("Erro na consulta do CNPJ não cadastrado como contribuinte na UF.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "TalroLio")
            End If
            SERVICEraiz = Nothing
        Catch ex As Exception
            ConsultarCadastro = String.Empty
            MsgBox("Erro no sistema nº.: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "TalroLio")
        End Try
    End Function

#End Region


    Public Function LerNFe(ByVal ArquivoXML As String)
        Dim span, spanT, nt As XmlNodeList
        Dim xn As New XmlDocument
        Dim thisElement, thisElemento As XmlElement
        Dim node1, node2, node3 As XmlNode

        ' These defaults stay when tags are absent, so a file without infNFe returns "0".
        NFeChave = "0"
        Ambiente = "0"
        TpEmissao = "0"
        Try
            ' With no resolver, external DTDs and entities are not fetched while loading.
            xn.XmlResolver = Nothing
            xn.Load(ArquivoXML)

            'Recuperando a chave da NFe
            span = xn.GetElementsByTagName("infNFe")
            For Each node1 In span
                thisElement = node1
                If thisElement.HasAttributes Then
                    ' Mid from position 4 drops the first three characters of Id. For example,
                    ' "NFe" followed by 44 digits yields just the 44-digit key.
                    NFeChave = Mid(thisElement.Attributes("Id").InnerText, 4, 255)
                End If
                nt = thisElement.GetElementsByTagName("ide")
                For Each node2 In nt
                    thisElemento = node2

                    ' A missing tag makes Item(0) Nothing, and the resulting exception reaches the
                    ' caller. With several ide nodes, the last one wins.
                    TpEmissao = thisElemento.GetElementsByTagName("tpEmis").Item(0).InnerText
                    Ambiente = thisElemento.GetElementsByTagName("tpAmb").Item(0).InnerText
                    Estado = thisElemento.GetElementsByTagName("cUF").Item(0).InnerText
                Next node2
            Next node1

            'Recuperando Lote
            span = xn.GetElementsByTagName("enviNFe")
            For Each node1 In span
                thisElement = node1

                NFeLote = thisElement.GetElementsByTagName("idLote").Item(0).InnerText
            Next node1

            'Recuperando Protocolo
            span = xn.GetElementsByTagName("infProt")
            For Each node1 In span
                thisElement = node1

                NFeProtocolo = thisElement.GetElementsByTagName("nProt").Item(0).InnerText
            Next node1

        Catch err As Exception
            ' The caller receives the exception directly; no message box is shown here, unlike the
            ' other methods.
            Throw err
        End Try


        Return NFeChave

    End Function

    Public Function LerRetornoCancelar() As String Implements NFEletronica.LerRetornoCancelar
        Dim xmlRetorno As New XmlDocument
        Dim node1, node2 As XmlNode
        Dim spaneven, span As XmlNodeList
        Dim thisElement, thisElemento As XmlElement
        Dim mr As MemoryStream

        Try

            ' TextoRetorno must already hold the cancellation reply before this is called.
            mr = XMLStringToStream(TextoRetorno)
            xmlRetorno.XmlResolver = Nothing
            xmlRetorno.Load(mr)

            span = xmlRetorno.GetElementsByTagName("retCancNFe")
            For Each node1 In span
                thisElement = node1

                spaneven = thisElement.GetElementsByTagName("infCanc")

                For Each node2 In spaneven


                    thisElemento = node2
                    ' Only status 101 triggers CriarXMLDistCancelamento, which receives
                    ' NomeArquivo and the whole retCancNFe element.
                    If thisElemento.GetElementsByTagName("cStat").Item(0).InnerText = "101" Then
                        Dim strRetorno As String = node1.OuterXml
                        CriarXMLDistCancelamento(NomeArquivo, strRetorno)


                    End If

                Next node2

            Next node1

        Catch ex As Exception
            MsgBox("Erro no sistema nº.: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "TalroLio")
            Return "Erro no sistema nº.: " & Err.Number & " - " & Err.Description

        End Try

        ' The integer converts to the string "0", so callers get "0" on success or error text on
        ' failure.
        Return 0

    End Function

End Class
