' Client proxy for the NfeDownloadNF SOAP service. A caller builds it with the endpoint URL, sets
' nfeCabecMsgValue to a header carrying cUF and versaoDados, and calls nfeDownloadNF with the
' request XML, receiving the reply as an XmlNode. The header is marked InOut, so it is sent with
' the request, and the field can be replaced by the header the service returns.
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace NfeDownload2

    <System.Web.Services.WebServiceBindingAttribute(Name:="NfeDownloadNFSoap12", [Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeDownloadNF")> _
    Public Class NfeDownloadNF
        Inherits SoapHttpClientProtocol

        Public nfeCabecMsgValue As nfeCabecMsg

        Public Sub New(ByVal V_Url As String)
            MyBase.New()
            ' Without this line the proxy would speak SOAP 1.1, whose envelope differs from the
            ' 1.2 binding named on the class.
            Me.SoapVersion = SoapProtocolVersion.Soap12
            Me.Url = V_Url
        End Sub

        <SoapHeaderAttribute("nfeCabecMsgValue", Direction:=SoapHeaderDirection.InOut), _
         SoapDocumentMethodAttribute("http://www.portalfiscal.inf.br/nfe/wsdl/NfeDownloadNF/nfeDownloadNF", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Bare)> _
        Public Function nfeDownloadNF(<XmlElementAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeDownloadNF")> ByVal nfeDadosMsg As System.Xml.XmlNode) As <XmlElementAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeDownloadNF")> System.Xml.XmlNode
            ' Bare style makes nfeDadosMsg itself the body element, with no wrapper named after
            ' the method. Invoke returns the reply parts as an array, and element 0 is cast to
            ' XmlNode.
            Return CType(Me.Invoke("nfeDownloadNF", New Object() {nfeDadosMsg})(0), System.Xml.XmlNode)
        End Function
    End Class

    <XmlTypeAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeDownloadNF"), XmlRootAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeDownloadNF", IsNullable:=False)> _
    Public Class nfeCabecMsg
        Inherits SoapHeader
        Public cUF As String
        Public versaoDados As String
    End Class

    Public Class nfeDownloadNFCompletedEventArgs
        Inherits System.EventArgs
    End Class

End Namespace
