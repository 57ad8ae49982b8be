' Wraps one SOAP 1.2 web service operation that sends a single XML node as the request body and
' receives a single XML node back. The operation is offered in synchronous, Begin/End and
' event-based asynchronous forms. The endpoint is given to the constructor, and a header object
' set through nfeCabecMsgValue travels with every call in both directions. All three call forms go
' through the base SoapHttpClientProtocol under the same operation name.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace StatusServico2
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="NfeStatusServico2Soap12", [Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeStatusServico2")>  _
    Public Class NfeStatusServico2
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Backing store for the SOAP header. Because the header is bound InOut, the base class
        ''' serializes it into each request and replaces it with the header from the response.
        ''' </summary>
        Private nfeCabecMsgValueField As nfeCabecMsg
        
        ''' <summary>
        ''' Completion delegate, created on the first event-based call and reused afterwards.
        ''' </summary>
        Private nfeStatusServicoNF2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The endpoint URL is supplied by the caller rather than fixed. The protocol is switched
        ''' to SOAP 1.2 before any call can be made.
        ''' </summary>
        Public Sub New(ByVal V_Url As String)
            MyBase.New()
            Me.SoapVersion = System.Web.Services.Protocols.SoapProtocolVersion.Soap12
            Me.Url = V_Url
        End Sub
        
        '''<remarks/>
        Public Property nfeCabecMsgValue() As nfeCabecMsg
            Get
                Return Me.nfeCabecMsgValueField
            End Get
            Set
                Me.nfeCabecMsgValueField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Event nfeStatusServicoNF2Completed As nfeStatusServicoNF2CompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("nfeCabecMsgValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.portalfiscal.inf.br/nfe/wsdl/NfeStatusServico2/nfeStatusServicoNF2", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function nfeStatusServicoNF2(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeStatusServico2")> ByVal nfeDadosMsg As System.Xml.XmlNode) As <System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeStatusServico2")> System.Xml.XmlNode
            ' With the Bare parameter style the node itself becomes the body element. Invoke
            ' returns the response parts as an object array whose first item is the return value.
            Dim results() As Object = Me.Invoke("nfeStatusServicoNF2", New Object() {nfeDadosMsg})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginnfeStatusServicoNF2(ByVal nfeDadosMsg As System.Xml.XmlNode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("nfeStatusServicoNF2", New Object() {nfeDadosMsg}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndnfeStatusServicoNF2(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            ' Mirrors the synchronous call: the first entry of the result array is the returned
            ' node.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub nfeStatusServicoNF2Async(ByVal nfeDadosMsg As System.Xml.XmlNode)
            Me.nfeStatusServicoNF2Async(nfeDadosMsg, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub nfeStatusServicoNF2Async(ByVal nfeDadosMsg As System.Xml.XmlNode, ByVal userState As Object)
            ' Creating the delegate lazily means repeated asynchronous calls share one instance.
            If (Me.nfeStatusServicoNF2OperationCompleted Is Nothing) Then
                Me.nfeStatusServicoNF2OperationCompleted = AddressOf Me.OnnfeStatusServicoNF2OperationCompleted
            End If
            Me.InvokeAsync("nfeStatusServicoNF2", New Object() {nfeDadosMsg}, Me.nfeStatusServicoNF2OperationCompleted, userState)
        End Sub
        
        Private Sub OnnfeStatusServicoNF2OperationCompleted(ByVal arg As Object)
            ' nfeStatusServicoNF2CompletedEvent is the hidden field VB generates for the event.
            ' When no handler is attached, the completion is dropped without raising anything.
            If (Not (Me.nfeStatusServicoNF2CompletedEvent) Is Nothing) Then
                ' Results, Error, Cancelled and UserState are copied unchanged into the typed
                ' event arguments.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent nfeStatusServicoNF2Completed(Me, New nfeStatusServicoNF2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Shadows rather than overrides and only forwards the call, so cancellation for the
            ' given userState behaves exactly as in the base class.
            MyBase.CancelAsync(userState)
        End Sub
    End Class
    
End Namespace
