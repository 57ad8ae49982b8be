' Declares the SOAP header and asynchronous-completion types for the NfeStatusServico2 web service
' proxy: nfeCabecMsg goes out in the SOAP header, and handlers with the delegate's signature read
' the reply XmlNode from the completed-event args.
Option Strict On
Option Explicit On


Namespace StatusServico2
    
    ''' <summary>
    ''' Handlers for nfeStatusServicoNF2 completion must match this signature; e carries the
    ''' outcome.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
    Public Delegate Sub nfeStatusServicoNF2CompletedEventHandler(ByVal sender As Object, ByVal e As nfeStatusServicoNF2CompletedEventArgs)
    
    ''' <summary>
    ''' Both attributes place the header element in the service's XML namespace.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeStatusServico2"), System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeStatusServico2", IsNullable:=False)> _
    Public Class nfeCabecMsg
        Inherits System.Web.Services.Protocols.SoapHeader
        Public cUF As String
        Public versaoDados As String
    End Class

    Public Class nfeStatusServicoNF2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object
        ''' <summary>
        ''' Friend, so only code in this assembly builds these args.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' A failed or cancelled call throws here, before results is touched.
                Me.RaiseExceptionIfNecessary()
                ' The reply is taken from the first array element only.
                Return CType(Me.results(0), System.Xml.XmlNode)
            End Get
        End Property
    End Class

End Namespace
