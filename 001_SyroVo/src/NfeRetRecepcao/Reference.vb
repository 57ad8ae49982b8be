' Proxy for the batch result service that the receipt number is queried through. nfeRetRecepcao2
' puts the caller's XmlNode as the bare SOAP body and casts the first response value to an
' XmlNode. The nfeCabecMsg kept in nfeCabecMsgValue is serialized as the header, with cUF and
' versaoDados as its elements.
Option Strict On
Option Explicit On

Namespace NfeRetRecepcao

    ''' <summary>
    ''' SOAP 1.2 client of the NfeRetRecepcao2 service. The caller sets Url and nfeCabecMsgValue; the header
    ''' is InOut, so after the call it holds the header the server sent back.
    ''' </summary>
    <System.Web.Services.WebServiceBindingAttribute(Name:="NfeRetRecepcao2Soap12", [Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeRetRecepcao2")> _
    Public Class NfeRetRecepcao2
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' The header attribute of nfeRetRecepcao2 names this field as a string, so both must
        ''' change together.
        ''' </summary>
        Public nfeCabecMsgValue As nfeCabecMsg

        Public Sub New()
            ' This switches the base class from its SOAP 1.1 default to the 1.2 protocol of the
            ' Soap12 binding.
            Me.SoapVersion = System.Web.Services.Protocols.SoapProtocolVersion.Soap12
        End Sub

        <System.Web.Services.Protocols.SoapHeaderAttribute("nfeCabecMsgValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.portalfiscal.inf.br/nfe/wsdl/NfeRetRecepcao2/nfeRetRecepcao2", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function nfeRetRecepcao2(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeRetRecepcao2")> ByVal nfeDadosMsg As System.Xml.XmlNode) As <System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeRetRecepcao2")> System.Xml.XmlNode
            ' Index 0 of the array that Invoke returns is the only return value, cast to XmlNode
            ' because Option Strict allows no implicit narrowing.
            Return CType(Me.Invoke("nfeRetRecepcao2", New Object() {nfeDadosMsg})(0), System.Xml.XmlNode)
        End Function
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeRetRecepcao2"), _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeRetRecepcao2", IsNullable:=False)> _
    Public Class nfeCabecMsg
        Inherits System.Web.Services.Protocols.SoapHeader
        Public cUF As String
        Public versaoDados As String
    End Class
End Namespace
