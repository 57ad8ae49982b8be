' Client proxy for the NfeRecepcao2 SOAP service. The constructor takes the endpoint URL,
' nfeCabecMsgValue carries the cUF and versaoDados header, and nfeRecepcaoLote2 sends one XML node
' and returns the service's reply node. Because the header is InOut, it goes out with each
' request, and the field can be replaced by the header that comes back.
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Recepcao2

    <System.Web.Services.WebServiceBindingAttribute(Name:="NfeRecepcao2Soap12", [Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeRecepcao2")> _
    Public Class NfeRecepcao2
        Inherits SoapHttpClientProtocol

        Public nfeCabecMsgValue As nfeCabecMsg

        Public Sub New(ByVal V_Url As String)
            MyBase.New()
            ' Switches the proxy from its SOAP 1.1 default to 1.2, matching the Soap12 binding
            ' declared on the class.
            Me.SoapVersion = SoapProtocolVersion.Soap12
            Me.Url = V_Url
        End Sub

        <SoapHeaderAttribute("nfeCabecMsgValue", Direction:=SoapHeaderDirection.InOut), _
         SoapDocumentMethodAttribute("http://www.portalfiscal.inf.br/nfe/wsdl/NfeRecepcao2/nfeRecepcaoLote2", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Bare)> _
        Public Function nfeRecepcaoLote2(<XmlElementAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeRecepcao2")> ByVal nfeDadosMsg As System.Xml.XmlNode) As <XmlElementAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeRecepcao2")> System.Xml.XmlNode
            ' With the Bare parameter style, the node passed in becomes the body element directly.
            ' The first element of Invoke's result array is the reply, cast to XmlNode.
            Return CType(Me.Invoke("nfeRecepcaoLote2", New Object() {nfeDadosMsg})(0), System.Xml.XmlNode)
        End Function
    End Class

    <XmlTypeAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeRecepcao2"), XmlRootAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeRecepcao2", IsNullable:=False)> _
    Public Class nfeCabecMsg
        Inherits SoapHeader
        Public cUF As String
        Public versaoDados As String
    End Class

    Public Class nfeRecepcaoLote2CompletedEventArgs
        Inherits System.EventArgs
    End Class

End Namespace
