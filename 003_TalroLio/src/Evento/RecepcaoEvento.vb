' Posts an XML message to the nfeRecepcaoEvento operation of a SOAP 1.2 service and returns the
' XML node found in the reply body. The method takes only the body node, so the header travels
' through the nfeCabecMsgValue field, which is assigned apart from the call.
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Evento

    <System.Web.Services.WebServiceBindingAttribute(Name:="RecepcaoEventoSoap12", [Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/RecepcaoEvento")> _
    Public Class RecepcaoEvento
        Inherits SoapHttpClientProtocol

        Public nfeCabecMsgValue As nfeCabecMsg

        Public Sub New(ByVal V_Url As String)
            MyBase.New()
            Me.SoapVersion = SoapProtocolVersion.Soap12
            ' The constructor sets only Url and SoapVersion, so timeouts, credentials and client
            ' certificates keep the base class defaults unless the caller sets them.
            Me.Url = V_Url
        End Sub

        <SoapHeaderAttribute("nfeCabecMsgValue", Direction:=SoapHeaderDirection.InOut), _
         SoapDocumentMethodAttribute("http://www.portalfiscal.inf.br/nfe/wsdl/RecepcaoEvento/nfeRecepcaoEvento", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Bare)> _
        Public Function nfeRecepcaoEvento(<XmlElementAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/RecepcaoEvento")> ByVal nfeDadosMsg As System.Xml.XmlNode) As <XmlElementAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/RecepcaoEvento")> System.Xml.XmlNode
            Return CType(Me.Invoke("nfeRecepcaoEvento", New Object() {nfeDadosMsg})(0), System.Xml.XmlNode)
        End Function
    End Class

    ''' <summary>
    ''' cUF and versaoDados serialize as child elements in this namespace; a field left Nothing is
    ''' omitted from the header.
    ''' </summary>
    <XmlTypeAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/RecepcaoEvento"), XmlRootAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/RecepcaoEvento", IsNullable:=False)> _
    Public Class nfeCabecMsg
        Inherits SoapHeader
        Public cUF As String
        Public versaoDados As String
    End Class

End Namespace
