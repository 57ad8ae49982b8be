' Sends an XML request to the nfeInutilizacaoNF2 operation of a SOAP 1.2 service at a URL the
' caller chooses, and returns the reply's XML node. A caller creates the client with the URL,
' fills the nfeCabecMsg header in nfeCabecMsgValue, then calls the method. The method blocks until
' the reply or an error arrives.
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Inutilizacao2

    <System.Web.Services.WebServiceBindingAttribute(Name:="NfeInutilizacao2Soap12", [Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeInutilizacao2")> _
    Public Class NfeInutilizacao2
        Inherits SoapHttpClientProtocol

        Public nfeCabecMsgValue As nfeCabecMsg

        Public Sub New(ByVal V_Url As String)
            MyBase.New()
            ' With SOAP 1.2 the action string from SoapDocumentMethod goes inside the Content-Type
            ' header, not in a separate SOAPAction header.
            Me.SoapVersion = SoapProtocolVersion.Soap12
            Me.Url = V_Url
        End Sub

        <SoapHeaderAttribute("nfeCabecMsgValue", Direction:=SoapHeaderDirection.InOut), _
         SoapDocumentMethodAttribute("http://www.portalfiscal.inf.br/nfe/wsdl/NfeInutilizacao2/nfeInutilizacaoNF2", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Bare)> _
        Public Function nfeInutilizacaoNF2(<XmlElementAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeInutilizacao2")> ByVal nfeDadosMsg As System.Xml.XmlNode) As <XmlElementAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeInutilizacao2")> System.Xml.XmlNode
            ' The operation name passed to Invoke must equal this method's name, because the
            ' framework looks up the method's SOAP attributes by that name.
            Return CType(Me.Invoke("nfeInutilizacaoNF2", New Object() {nfeDadosMsg})(0), System.Xml.XmlNode)
        End Function
    End Class

    <XmlTypeAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeInutilizacao2"), XmlRootAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeInutilizacao2", IsNullable:=False)> _
    Public Class nfeCabecMsg
        Inherits SoapHeader
        Public cUF As String
        Public versaoDados As String
    End Class

    Public Class nfeInutilizacaoNF2CompletedEventArgs
        Inherits System.EventArgs
    End Class

End Namespace
