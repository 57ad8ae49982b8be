' Sends an XML request to a SOAP 1.2 consultation service at a URL the caller supplies, and
' returns the XML node from the reply body. Callers fill cUF and versaoDados on the
' nfeCabecMsgValue header field first. The framework then sends that header and may overwrite it
' with the response header.
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Consulta2

    <System.Web.Services.WebServiceBindingAttribute(Name:="NfeConsulta2Soap12", [Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsulta2")> _
    Public Class NfeConsulta2
        Inherits SoapHttpClientProtocol

        Public nfeCabecMsgValue As nfeCabecMsg

        Public Sub New(ByVal V_Url As String)
            MyBase.New()
            ' Soap12 makes the framework build SOAP 1.2 envelopes and carry the action string from
            ' SoapDocumentMethod inside the Content-Type header.
            Me.SoapVersion = SoapProtocolVersion.Soap12
            Me.Url = V_Url
        End Sub

        ''' <summary>
        ''' Bare and Literal place the given node directly in the body under the service namespace,
        ''' with no wrapper element and no SOAP encoding.
        ''' </summary>
        <SoapHeaderAttribute("nfeCabecMsgValue", Direction:=SoapHeaderDirection.InOut), _
         SoapDocumentMethodAttribute("http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsulta2/nfeConsultaNF2", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Bare)> _
        Public Function nfeConsultaNF2(<XmlElementAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsulta2")> ByVal nfeDadosMsg As System.Xml.XmlNode) As <XmlElementAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsulta2")> System.Xml.XmlNode
            ' The array from Invoke holds the return value at index 0; SOAP faults are thrown as
            ' exceptions instead of giving back Nothing.
            Return CType(Me.Invoke("nfeConsultaNF2", New Object() {nfeDadosMsg})(0), System.Xml.XmlNode)
        End Function
    End Class

    <XmlTypeAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsulta2"), XmlRootAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsulta2", IsNullable:=False)> _
    Public Class nfeCabecMsg
        Inherits SoapHeader
        Public cUF As String
        Public versaoDados As String
    End Class

    Public Class nfeConsultaNF2CompletedEventArgs
        Inherits System.EventArgs
    End Class

End Namespace
