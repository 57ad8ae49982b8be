' Posts one XML request node to the nfeCancelamentoNF2 operation over SOAP 1.2 and returns the
' node the service replies with. The header object must be filled with cUF and versaoDados and
' assigned to the client's header field before the call. During the call the base class writes
' that header and the request node into the envelope, then reads the reply header back into the
' same field. The completed-event arguments carry the reply in a result array that is read through
' Result.
Option Strict On
Option Explicit On


Namespace NfeCancelamento
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub nfeCancelamentoNF2CompletedEventHandler(ByVal sender As Object, ByVal e As nfeCancelamentoNF2CompletedEventArgs)
    ''' <summary>
    ''' SOAP 1.2 client of the NfeCancelamento2 service. The caller sets Url and nfeCabecMsgValue; the header
    ''' is InOut, so after the call it holds the header the server sent back.
    ''' </summary>
    <System.Web.Services.WebServiceBindingAttribute(Name:="NfeCancelamento2Soap12", [Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeCancelamento2")> _
    Public Class NfeCancelamento2
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' The SoapHeaderAttribute below names this field as a string, so renaming the field means
        ''' changing that string too.
        ''' </summary>
        Public nfeCabecMsgValue As nfeCabecMsg

        Public Sub New()
            Me.SoapVersion = System.Web.Services.Protocols.SoapProtocolVersion.Soap12
        End Sub

        ''' <summary>
        ''' The SOAPAction URI and the body element namespace must both match this service's
        ''' namespace, or the call is not routed to this operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("nfeCabecMsgValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.portalfiscal.inf.br/nfe/wsdl/NfeCancelamento2/nfeCancelamentoNF2", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function nfeCancelamentoNF2(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeCancelamento2")> ByVal nfeDadosMsg As System.Xml.XmlNode) As <System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeCancelamento2")> System.Xml.XmlNode
            ' Element 0 of the array from Invoke is the deserialized reply, cast back from Object
            ' because Option Strict allows no implicit narrowing.
            Return CType(Me.Invoke("nfeCancelamentoNF2", New Object() {nfeDadosMsg})(0), System.Xml.XmlNode)
        End Function
    End Class

    ''' <summary>
    ''' This XML namespace ties the header to this one service, so same-named header classes in the
    ''' other namespaces cannot be swapped in.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeCancelamento2"), _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeCancelamento2", IsNullable:=False)> _
    Public Class nfeCabecMsg
        Inherits System.Web.Services.Protocols.SoapHeader
        Public cUF As String
        Public versaoDados As String
    End Class

    Public Class nfeCancelamentoNF2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private ReadOnly results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws first when the asynchronous call failed or was cancelled, so a reply node
                ' is returned only for a completed call.
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), System.Xml.XmlNode)
            End Get
        End Property
    End Class
End Namespace
