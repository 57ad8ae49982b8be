' Exposes a remote SOAP RPC service to the application as thirty operations, each available as a
' blocking function and as an event-based asynchronous call, all running on
' SoapHttpClientProtocol. A blocking call packs its string arguments into an object array in
' declared order, passes the array with the operation name to Invoke, and returns element 0 of the
' reply. An async call passes the same array to InvokeAsync together with a per-operation
' SendOrPostCallback. That callback later unpacks InvokeCompletedEventArgs into the matching typed
' Completed event. Apart from those callbacks, the instance holds only the endpoint and the
' useDefaultCredentialsSetExplicitly flag. The constructor, the shadowed Url and
' UseDefaultCredentials properties and IsLocalFileSystemWebService share that flag to decide
' whether default Windows credentials follow the endpoint. The operations do not depend on one
' another and need no call order, and a Url change takes effect on the next call of any of them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebServicePelvatec

    ''' <summary>
    ''' SOAP RPC client for the messaging service. Every operation has the same shape: a blocking
    ''' function, two async overloads that differ only by userState, a callback field created on
    ''' first use, and a completion event. No session state is kept between calls, so user name and
    ''' password go in every request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1590.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ServicosPelvatecBinding", [Namespace]:="http://www.vexxmobile.com.br/soap/ServicosPelvatec")>  _
    Public Class ServicosPelvatec
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each callback field is created on the first async call of its operation and reused
        ''' afterwards. It routes a completion only to the handler of that same operation.
        ''' </summary>
        Private enviarSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' These fields follow the pattern of the one above: one per operation, Nothing until that
        ''' operation's userState overload first runs, then kept for the lifetime of the instance.
        ''' Code that uses only the blocking functions leaves all of them Nothing.
        ''' </summary>
        Private enviarSMSComShortCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private enviarSMSComInteracaoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private consultarStatusSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private consultarRetornoSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' consultarSaldo gets its own field even though it sends only credentials, so its
        ''' completion can never be routed to the handler of an operation with a longer argument
        ''' list.
        ''' </summary>
        Private consultarSaldoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private apagarSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private enviarSMSComXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private enviarTorpedoDeVozComFraseOperationCompleted As System.Threading.SendOrPostCallback
        
        Private enviarTorpedoDeVozComAudioOperationCompleted As System.Threading.SendOrPostCallback
        
        Private enviarTorpedoDeVozComFraseComInteracaoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private enviarTorpedoDeVozComAudioComInteracaoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private consultarStatusTorpedoDeVozOperationCompleted As System.Threading.SendOrPostCallback
        
        Private consultarRetornoTorpedoDeVozOperationCompleted As System.Threading.SendOrPostCallback
        
        Private apagarTorpedoDeVozOperationCompleted As System.Threading.SendOrPostCallback
        
        Private enviarTorpedoDeVozComXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private criarSubcontaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private adicionarSaldoSubcontaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private consultarSubcontaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The field keeps the spelling apagarSubonta, matching the method, handler and event names
        ''' below. Renaming one of them means renaming the others in step.
        ''' </summary>
        Private apagarSubontaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private enviarCobrancaPelvatecPagOperationCompleted As System.Threading.SendOrPostCallback
        
        Private consultarCobrancaPelvatecPagOperationCompleted As System.Threading.SendOrPostCallback
        
        Private apagarCobrancaPelvatecPagOperationCompleted As System.Threading.SendOrPostCallback
        
        Private enviarCobrancaPelvatecPagComXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private criarChamadaPelvatecLigOperationCompleted As System.Threading.SendOrPostCallback
        
        Private consultarChamadaPelvatecLigOperationCompleted As System.Threading.SendOrPostCallback
        
        Private apagarChamadaPelvatecLigOperationCompleted As System.Threading.SendOrPostCallback
        
        Private criarConferenciaPelvatecLigOperationCompleted As System.Threading.SendOrPostCallback
        
        Private consultarConferenciaPelvatecLigOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This identifier contains a non-ASCII letter, like the operation it serves. If the file's
        ''' encoding alters that letter, the field, its handler and the operation strings stop
        ''' matching one another.
        ''' </summary>
        Private apagarConferênciaPelvatecLigOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were switched on by the constructor for a local
        ''' endpoint and nobody has assigned UseDefaultCredentials since.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Takes no arguments, so every instance starts from the settings endpoint. A caller that
        ''' needs another address assigns Url afterwards, and that assignment runs the credential
        ''' rule in the shadowed Url setter.
        ''' </summary>
        Public Sub New()
            ' The base constructor runs first, so the base Url and UseDefaultCredentials
            ' properties hold their defaults before the settings value is applied over them.
            MyBase.New
            ' The endpoint comes from application settings. This assignment goes through the
            ' shadowed Url setter below, not straight to the base property.
            Me.Url = My.MySettings.Default.RenvaVo_WebServicePelvatec_ServicosPelvatec
            ' Default Windows credentials are switched on only for a localhost endpoint on port
            ' 1024 or higher. Any other address leaves the base class default in place.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowed setter to the base property, which makes requests
                ' use the credentials of the account running the process whenever the local server
                ' asks for authentication.
                Me.UseDefaultCredentials = true
                ' This must come after the assignment above, because the UseDefaultCredentials
                ' setter always marks the choice as explicit. Clearing the flag records that these
                ' credentials were switched on automatically, so a later move of Url to a
                ' non-local host can turn them off again.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint the flag is set as if the caller had chosen. Later Url
                ' changes therefore never alter UseDefaultCredentials on this instance, even a
                ' move to localhost.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' This is Shadows, not Overrides, so the credential rule runs only when the property is
        ''' reached through a ServicosPelvatec reference. Code that holds this object typed as a base
        ''' class sets the base Url directly and skips the rule.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Reading returns the stored address as it is; the credential rule runs only on
                ' assignment through this class.
                Return MyBase.Url
            End Get
            Set
                ' All three tests must hold. Trace: built with a localhost URL on port 8080, the
                ' old value tests True and the flag is False; assigning a remote-host URL then
                ' tests False, so default credentials are switched off. Assigning a localhost URL
                ' on port 9000 instead fails the third test and leaves them on. Because AndAlso
                ' stops early, value is parsed only when the first two tests pass, so a relative
                ' string throws here in that case and is stored without error otherwise.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property, not the shadowed one, so the explicit-choice
                    ' flag is left as it was.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new address is stored only after the check, because the check needs the old
                ' address still in MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment, True or False, marks the choice as explicit. From then on, Url changes
        ''' leave UseDefaultCredentials as set.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Reports the base value whatever set it, including the Url setter's direct write
                ' to MyBase, so this can read False while the flag still records the choice as
                ' automatic.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Every assignment reaches the base, even one that repeats the current value, and
                ' the line below still marks the choice as explicit.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Completion events are raised only for calls started with the Async methods. The blocking
        ''' functions return their result directly and never raise them.
        ''' </summary>
        Public Event enviarSMSCompleted As enviarSMSCompletedEventHandler
        
        ''' <summary>
        ''' Each event is raised only from its own On...OperationCompleted method. Handlers attached
        ''' after a call has finished miss that call's result, because nothing is stored for later
        ''' delivery.
        ''' </summary>
        Public Event enviarSMSComShortCodeCompleted As enviarSMSComShortCodeCompletedEventHandler
        
        Public Event enviarSMSComInteracaoCompleted As enviarSMSComInteracaoCompletedEventHandler
        
        Public Event consultarStatusSMSCompleted As consultarStatusSMSCompletedEventHandler
        
        Public Event consultarRetornoSMSCompleted As consultarRetornoSMSCompletedEventHandler
        
        ''' <summary>
        ''' consultarSaldoCompleted carries the balance only as the raw retorno text taken from the
        ''' base args' Results.
        ''' </summary>
        Public Event consultarSaldoCompleted As consultarSaldoCompletedEventHandler
        
        Public Event apagarSMSCompleted As apagarSMSCompletedEventHandler
        
        Public Event enviarSMSComXMLCompleted As enviarSMSComXMLCompletedEventHandler
        
        ''' <summary>
        ''' Completions of enviarTorpedoDeVozComFraseAsync arrive here and nowhere else, even when
        ''' an enviarSMSAsync call with the same argument shape is pending at the same time.
        ''' </summary>
        Public Event enviarTorpedoDeVozComFraseCompleted As enviarTorpedoDeVozComFraseCompletedEventHandler
        
        Public Event enviarTorpedoDeVozComAudioCompleted As enviarTorpedoDeVozComAudioCompletedEventHandler
        
        Public Event enviarTorpedoDeVozComFraseComInteracaoCompleted As enviarTorpedoDeVozComFraseComInteracaoCompletedEventHandler
        
        Public Event enviarTorpedoDeVozComAudioComInteracaoCompleted As enviarTorpedoDeVozComAudioComInteracaoCompletedEventHandler
        
        Public Event consultarStatusTorpedoDeVozCompleted As consultarStatusTorpedoDeVozCompletedEventHandler
        
        Public Event consultarRetornoTorpedoDeVozCompleted As consultarRetornoTorpedoDeVozCompletedEventHandler
        
        Public Event apagarTorpedoDeVozCompleted As apagarTorpedoDeVozCompletedEventHandler
        
        Public Event enviarTorpedoDeVozComXMLCompleted As enviarTorpedoDeVozComXMLCompletedEventHandler
        
        ''' <summary>
        ''' On a UI thread, completion handlers run one after another as posted messages, so a slow
        ''' handler delays the delivery of later completions from any operation.
        ''' </summary>
        Public Event criarSubcontaCompleted As criarSubcontaCompletedEventHandler
        
        Public Event adicionarSaldoSubcontaCompleted As adicionarSaldoSubcontaCompletedEventHandler
        
        Public Event consultarSubcontaCompleted As consultarSubcontaCompletedEventHandler
        
        Public Event apagarSubontaCompleted As apagarSubontaCompletedEventHandler
        
        Public Event enviarCobrancaPelvatecPagCompleted As enviarCobrancaPelvatecPagCompletedEventHandler
        
        Public Event consultarCobrancaPelvatecPagCompleted As consultarCobrancaPelvatecPagCompletedEventHandler
        
        Public Event apagarCobrancaPelvatecPagCompleted As apagarCobrancaPelvatecPagCompletedEventHandler
        
        Public Event enviarCobrancaPelvatecPagComXMLCompleted As enviarCobrancaPelvatecPagComXMLCompletedEventHandler
        
        Public Event criarChamadaPelvatecLigCompleted As criarChamadaPelvatecLigCompletedEventHandler
        
        Public Event consultarChamadaPelvatecLigCompleted As consultarChamadaPelvatecLigCompletedEventHandler
        
        Public Event apagarChamadaPelvatecLigCompleted As apagarChamadaPelvatecLigCompletedEventHandler
        
        Public Event criarConferenciaPelvatecLigCompleted As criarConferenciaPelvatecLigCompletedEventHandler
        
        Public Event consultarConferenciaPelvatecLigCompleted As consultarConferenciaPelvatecLigCompletedEventHandler
        
        ''' <summary>
        ''' The event name keeps the non-ASCII letter of its operation. The hidden backing field
        ''' that its handler tests is this name with Event appended.
        ''' </summary>
        Public Event apagarConferênciaPelvatecLigCompleted As apagarConferênciaPelvatecLigCompletedEventHandler
        
        ''' <summary>
        ''' Blocking call. The name passed to Invoke must stay equal to this method's name, because
        ''' the base class looks up the SOAP metadata of the calling method by that name. The array
        ''' order must match the parameter order, because RPC encoding sends the values by position.
        ''' A SOAP fault from the service is thrown as SoapException and a transport failure as
        ''' WebException; neither comes back as returned text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/enviarSMS", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function enviarSMS(ByVal usuario As String, ByVal senha As String, ByVal telefone As String, ByVal mensagem As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            ' Invoke reads Me.Url when the call starts, so an address assigned between calls
            ' applies to the next request. The thread waits until the reply is parsed or the base
            ' Timeout, 100 seconds by default, runs out. On the Windows Forms UI thread the window
            ' stops repainting for that time.
            Dim results() As Object = Me.Invoke("enviarSMS", New Object() {usuario, senha, telefone, mensagem})
            ' results(0) holds the "retorno" element. CType of Nothing yields Nothing, so an empty
            ' or missing reply returns Nothing rather than throwing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the call with no userState. Only one call without a userState can be pending at a
        ''' time on this instance. Overlapping calls need distinct userState objects, or the base
        ''' class throws InvalidOperationException.
        ''' </summary>
        Public Overloads Sub enviarSMSAsync(ByVal usuario As String, ByVal senha As String, ByVal telefone As String, ByVal mensagem As String)
            ' Only the userState overload builds the request, so any change to the argument
            ' packing is made once, there, and not here.
            Me.enviarSMSAsync(usuario, senha, telefone, mensagem, Nothing)
        End Sub
        
        ''' <summary>
        ''' The completion event is posted through the synchronization context that is current at
        ''' this call. When the call starts on the Windows Forms UI thread, the handler therefore
        ''' runs on that thread. userState comes back unchanged in the event args and is also the
        ''' key CancelAsync uses.
        ''' </summary>
        Public Overloads Sub enviarSMSAsync(ByVal usuario As String, ByVal senha As String, ByVal telefone As String, ByVal mensagem As String, ByVal userState As Object)
            ' The delegate is created once per instance and bound to it, so repeated calls add no
            ' new allocations.
            If (Me.enviarSMSOperationCompleted Is Nothing) Then
                ' The check and the assignment are not locked. If two threads start their first
                ' enviarSMSAsync at once, each may assign a delegate, but both target
                ' OnenviarSMSOperationCompleted on this instance, so whichever one is kept routes
                ' the completion there.
                Me.enviarSMSOperationCompleted = AddressOf Me.OnenviarSMSOperationCompleted
            End If
            ' This array is built separately from the one in the blocking function, so any
            ' parameter change has to be made in both places, in the same order.
            Me.InvokeAsync("enviarSMS", New Object() {usuario, senha, telefone, mensagem}, Me.enviarSMSOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base class's InvokeCompletedEventArgs and repackages it for the typed
        ''' event. Errors and cancellation are passed on in the args, not thrown here.
        ''' </summary>
        Private Sub OnenviarSMSOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field that Visual Basic generates for the event. When
            ' nothing is subscribed, the result is dropped without notice, including any error.
            If (Not (Me.enviarSMSCompletedEvent) Is Nothing) Then
                ' The base class hands this callback an InvokeCompletedEventArgs as its state, so
                ' the cast holds for calls started by enviarSMSAsync. Trace: enviarSMSAsync(u, p,
                ' t, m, key) posts here later, and the handlers then see UserState = key, with
                ' Error set when the call faulted.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded exactly as the base class
                ' reported them.
                RaiseEvent enviarSMSCompleted(Me, New enviarSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same four values in the same order as enviarSMS. Only the operation name sent
        ''' to the service differs, so the two must not be swapped.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/enviarSMSComShortCode", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function enviarSMSComShortCode(ByVal usuario As String, ByVal senha As String, ByVal telefone As String, ByVal mensagem As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            ' Only the string "enviarSMSComShortCode" differs from enviarSMS here. Invoke uses it
            ' to find this method's SoapRpcMethod attribute, whose first argument becomes the
            ' SOAPAction header the service dispatches on.
            Dim results() As Object = Me.Invoke("enviarSMSComShortCode", New Object() {usuario, senha, telefone, mensagem})
            ' results has one element because the operation declares a single return value and no
            ' ByRef parameters. Index 0 is the retorno value.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing. Calls without a userState share one key across all
        ''' operations of this instance, so a pending enviarSMSAsync without state also blocks this
        ''' call.
        ''' </summary>
        Public Overloads Sub enviarSMSComShortCodeAsync(ByVal usuario As String, ByVal senha As String, ByVal telefone As String, ByVal mensagem As String)
            Me.enviarSMSComShortCodeAsync(usuario, senha, telefone, mensagem, Nothing)
        End Sub
        
        ''' <summary>
        ''' Trace: with a call using userState s1 pending, a call with s2 is accepted, but a second
        ''' call with s1 throws from InvokeAsync before any request is sent, and the first call
        ''' carries on unaffected.
        ''' </summary>
        Public Overloads Sub enviarSMSComShortCodeAsync(ByVal usuario As String, ByVal senha As String, ByVal telefone As String, ByVal mensagem As String, ByVal userState As Object)
            If (Me.enviarSMSComShortCodeOperationCompleted Is Nothing) Then
                Me.enviarSMSComShortCodeOperationCompleted = AddressOf Me.OnenviarSMSComShortCodeOperationCompleted
            End If
            ' InvokeAsync returns once the request is queued. Network errors and service faults
            ' surface later as Error in the completion event, not as an exception from this line.
            Me.InvokeAsync("enviarSMSComShortCode", New Object() {usuario, senha, telefone, mensagem}, Me.enviarSMSComShortCodeOperationCompleted, userState)
        End Sub
        
        Private Sub OnenviarSMSComShortCodeOperationCompleted(ByVal arg As Object)
            ' RaiseEvent below checks the field again and does nothing if a handler was removed in
            ' between. This first test mainly avoids building args that nobody will read.
            If (Not (Me.enviarSMSComShortCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The sender is Me, so one handler attached to several client instances can tell
                ' which of them finished.
                RaiseEvent enviarSMSComShortCodeCompleted(Me, New enviarSMSComShortCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' interacao goes fifth, after mensagem. The service matches values by position, so this
        ''' order must be kept in both the blocking and the async array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/enviarSMSComInteracao", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function enviarSMSComInteracao(ByVal usuario As String, ByVal senha As String, ByVal telefone As String, ByVal mensagem As String, ByVal interacao As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            ' A Nothing interacao still occupies the fifth slot of the array, so the four values
            ' before it keep their positions.
            Dim results() As Object = Me.Invoke("enviarSMSComInteracao", New Object() {usuario, senha, telefone, mensagem, interacao})
            ' The text the service puts in retorno comes back unchanged; no status code is split
            ' out of it here.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Adds Nothing as the sixth argument and nothing else. The five sent values pass through
        ''' in the order they were received.
        ''' </summary>
        Public Overloads Sub enviarSMSComInteracaoAsync(ByVal usuario As String, ByVal senha As String, ByVal telefone As String, ByVal mensagem As String, ByVal interacao As String)
            Me.enviarSMSComInteracaoAsync(usuario, senha, telefone, mensagem, interacao, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same pending-call and userState rules as enviarSMSAsync. The five values
        ''' must stay in the order used by the blocking function.
        ''' </summary>
        Public Overloads Sub enviarSMSComInteracaoAsync(ByVal usuario As String, ByVal senha As String, ByVal telefone As String, ByVal mensagem As String, ByVal interacao As String, ByVal userState As Object)
            If (Me.enviarSMSComInteracaoOperationCompleted Is Nothing) Then
                Me.enviarSMSComInteracaoOperationCompleted = AddressOf Me.OnenviarSMSComInteracaoOperationCompleted
            End If
            ' The array is rebuilt from the current arguments on each call, so reassigning the
            ' caller's string variables after this line does not change a request already started.
            Me.InvokeAsync("enviarSMSComInteracao", New Object() {usuario, senha, telefone, mensagem, interacao}, Me.enviarSMSComInteracaoOperationCompleted, userState)
        End Sub
        
        Private Sub OnenviarSMSComInteracaoOperationCompleted(ByVal arg As Object)
            If (Not (Me.enviarSMSComInteracaoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled, Error and UserState travel together, so a handler that was given the
                ' telefone as userState can match each reply to the number it concerned.
                RaiseEvent enviarSMSComInteracaoCompleted(Me, New enviarSMSComInteracaoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the credentials and then id. The reply is returned as the raw "retorno" string,
        ''' and the proxy does not parse or check it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/consultarStatusSMS", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function consultarStatusSMS(ByVal usuario As String, ByVal senha As String, ByVal id As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            ' id is sent as text exactly as given. Leading zeros and spaces are kept, because
            ' nothing here trims or converts it.
            Dim results() As Object = Me.Invoke("consultarStatusSMS", New Object() {usuario, senha, id})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Returns as soon as the query is queued. The status arrives only through
        ''' consultarStatusSMSCompleted, never as a return value.
        ''' </summary>
        Public Overloads Sub consultarStatusSMSAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String)
            Me.consultarStatusSMSAsync(usuario, senha, id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Trace: consultarStatusSMSAsync(u, p, id, id) uses the id itself as userState.
        ''' CancelAsync(id) can then stop that query and the handler can read the id back. Querying
        ''' the same id twice at once then throws, because the key is already taken.
        ''' </summary>
        Public Overloads Sub consultarStatusSMSAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String, ByVal userState As Object)
            If (Me.consultarStatusSMSOperationCompleted Is Nothing) Then
                Me.consultarStatusSMSOperationCompleted = AddressOf Me.OnconsultarStatusSMSOperationCompleted
            End If
            Me.InvokeAsync("consultarStatusSMS", New Object() {usuario, senha, id}, Me.consultarStatusSMSOperationCompleted, userState)
        End Sub
        
        Private Sub OnconsultarStatusSMSOperationCompleted(ByVal arg As Object)
            If (Not (Me.consultarStatusSMSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A new args object is built for each raise, so a handler can keep it after
                ' returning without a later call reusing it.
                RaiseEvent consultarStatusSMSCompleted(Me, New consultarStatusSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameter shape as consultarStatusSMS but a different operation. Only the name
        ''' passed to Invoke decides which one the service runs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/consultarRetornoSMS", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function consultarRetornoSMS(ByVal usuario As String, ByVal senha As String, ByVal id As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            ' The request wrapper element is written in the RequestNamespace of the attribute
            ' above, and the reply is read from the ResponseNamespace. Both must stay as the
            ' service expects for the retorno element to be found.
            Dim results() As Object = Me.Invoke("consultarRetornoSMS", New Object() {usuario, senha, id})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub consultarRetornoSMSAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String)
            Me.consultarRetornoSMSAsync(usuario, senha, id, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState key is released when its call completes. The same key can therefore be
        ''' reused for a new query once the completion event has fired.
        ''' </summary>
        Public Overloads Sub consultarRetornoSMSAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String, ByVal userState As Object)
            If (Me.consultarRetornoSMSOperationCompleted Is Nothing) Then
                Me.consultarRetornoSMSOperationCompleted = AddressOf Me.OnconsultarRetornoSMSOperationCompleted
            End If
            Me.InvokeAsync("consultarRetornoSMS", New Object() {usuario, senha, id}, Me.consultarRetornoSMSOperationCompleted, userState)
        End Sub
        
        Private Sub OnconsultarRetornoSMSOperationCompleted(ByVal arg As Object)
            If (Not (Me.consultarRetornoSMSCompletedEvent) Is Nothing) Then
                ' arg arrives typed as Object because SendOrPostCallback takes a single Object;
                ' the cast restores the base args type.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent consultarRetornoSMSCompleted(Me, New consultarRetornoSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends credentials only. The reply is raw text, so any number in it must be parsed by the
        ''' caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/consultarSaldo", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function consultarSaldo(ByVal usuario As String, ByVal senha As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            ' Only two values go out, so the array has two slots. results still has one, the
            ' retorno text, which a caller must parse itself before treating it as a number.
            Dim results() As Object = Me.Invoke("consultarSaldo", New Object() {usuario, senha})
            ' With Option Strict Off, CType from Object to String converts rather than only
            ' casting, but for retorno the deserializer already yields a String or Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' With only credentials as arguments, this overload differs from the other only by the
        ''' missing userState.
        ''' </summary>
        Public Overloads Sub consultarSaldoAsync(ByVal usuario As String, ByVal senha As String)
            Me.consultarSaldoAsync(usuario, senha, Nothing)
        End Sub
        
        ''' <summary>
        ''' Trace: consultarSaldoAsync(u, p, "s1") creates the callback field on first use and calls
        ''' InvokeAsync("consultarSaldo", {u, p}, callback, "s1").
        ''' OnconsultarSaldoOperationCompleted later raises consultarSaldoCompleted with UserState
        ''' "s1".
        ''' </summary>
        Public Overloads Sub consultarSaldoAsync(ByVal usuario As String, ByVal senha As String, ByVal userState As Object)
            If (Me.consultarSaldoOperationCompleted Is Nothing) Then
                Me.consultarSaldoOperationCompleted = AddressOf Me.OnconsultarSaldoOperationCompleted
            End If
            ' This two-element array must match the one in the blocking function element for
            ' element.
            Me.InvokeAsync("consultarSaldo", New Object() {usuario, senha}, Me.consultarSaldoOperationCompleted, userState)
        End Sub
        
        Private Sub OnconsultarSaldoOperationCompleted(ByVal arg As Object)
            ' When nobody listens, the balance reply and any error are dropped here, and the
            ' caller receives no other signal that the call ended.
            If (Not (Me.consultarSaldoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent consultarSaldoCompleted(Me, New consultarSaldoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletes by id. Success or failure comes back only as the returned text, unless the
        ''' service raises a fault.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/apagarSMS", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function apagarSMS(ByVal usuario As String, ByVal senha As String, ByVal id As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            ' Calling this twice for the same id sends two identical requests. The client keeps no
            ' record of earlier deletions, so any handling of repeats happens at the service.
            Dim results() As Object = Me.Invoke("apagarSMS", New Object() {usuario, senha, id})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub apagarSMSAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String)
            Me.apagarSMSAsync(usuario, senha, id, Nothing)
        End Sub
        
        Public Overloads Sub apagarSMSAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String, ByVal userState As Object)
            If (Me.apagarSMSOperationCompleted Is Nothing) Then
                Me.apagarSMSOperationCompleted = AddressOf Me.OnapagarSMSOperationCompleted
            End If
            ' CancelAsync only stops this client waiting for the reply; a deletion the service has
            ' already processed is not undone. Cancelled in the event therefore does not say
            ' whether the deletion took place.
            Me.InvokeAsync("apagarSMS", New Object() {usuario, senha, id}, Me.apagarSMSOperationCompleted, userState)
        End Sub
        
        Private Sub OnapagarSMSOperationCompleted(ByVal arg As Object)
            If (Not (Me.apagarSMSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent apagarSMSCompleted(Me, New apagarSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' arquivo is sent as one string element. The serializer escapes any markup in it, so the
        ''' service receives it as text, not as nested XML nodes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/enviarSMSComXML", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function enviarSMSComXML(ByVal usuario As String, ByVal senha As String, ByVal arquivo As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            ' Trace: an arquivo holding <a>1</a> is written into the request as
            ' &lt;a&gt;1&lt;/a&gt;, and the service reads back the original characters. Text that
            ' is already escaped would arrive at the service still holding the escape sequences.
            Dim results() As Object = Me.Invoke("enviarSMSComXML", New Object() {usuario, senha, arquivo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub enviarSMSComXMLAsync(ByVal usuario As String, ByVal senha As String, ByVal arquivo As String)
            Me.enviarSMSComXMLAsync(usuario, senha, arquivo, Nothing)
        End Sub
        
        Public Overloads Sub enviarSMSComXMLAsync(ByVal usuario As String, ByVal senha As String, ByVal arquivo As String, ByVal userState As Object)
            If (Me.enviarSMSComXMLOperationCompleted Is Nothing) Then
                Me.enviarSMSComXMLOperationCompleted = AddressOf Me.OnenviarSMSComXMLOperationCompleted
            End If
            ' Same three values in the same order as the blocking function, and arquivo is escaped
            ' the same way on this path.
            Me.InvokeAsync("enviarSMSComXML", New Object() {usuario, senha, arquivo}, Me.enviarSMSComXMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnenviarSMSComXMLOperationCompleted(ByVal arg As Object)
            If (Not (Me.enviarSMSComXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent enviarSMSComXMLCompleted(Me, New enviarSMSComXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' frase is sent unchanged; the proxy applies no length or character checks.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/enviarTorpedoDeVozComFrase", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function enviarTorpedoDeVozComFrase(ByVal usuario As String, ByVal senha As String, ByVal telefone As String, ByVal frase As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            ' frase sits in the fourth slot, where enviarSMS puts mensagem. The two operations
            ' share the array shape, so only the operation string decides which one the service
            ' runs.
            Dim results() As Object = Me.Invoke("enviarTorpedoDeVozComFrase", New Object() {usuario, senha, telefone, frase})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub enviarTorpedoDeVozComFraseAsync(ByVal usuario As String, ByVal senha As String, ByVal telefone As String, ByVal frase As String)
            Me.enviarTorpedoDeVozComFraseAsync(usuario, senha, telefone, frase, Nothing)
        End Sub
        
        Public Overloads Sub enviarTorpedoDeVozComFraseAsync(ByVal usuario As String, ByVal senha As String, ByVal telefone As String, ByVal frase As String, ByVal userState As Object)
            If (Me.enviarTorpedoDeVozComFraseOperationCompleted Is Nothing) Then
                Me.enviarTorpedoDeVozComFraseOperationCompleted = AddressOf Me.OnenviarTorpedoDeVozComFraseOperationCompleted
            End If
            ' Calls of this operation and of enviarSMSAsync can be pending together when their
            ' userState values differ, because each has its own completion callback.
            Me.InvokeAsync("enviarTorpedoDeVozComFrase", New Object() {usuario, senha, telefone, frase}, Me.enviarTorpedoDeVozComFraseOperationCompleted, userState)
        End Sub
        
        Private Sub OnenviarTorpedoDeVozComFraseOperationCompleted(ByVal arg As Object)
            If (Not (Me.enviarTorpedoDeVozComFraseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent enviarTorpedoDeVozComFraseCompleted(Me, New enviarTorpedoDeVozComFraseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' arquivobinario is declared as String, so any binary content must already be in text form
        ''' before the call. The proxy sends it unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/enviarTorpedoDeVozComAudio", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function enviarTorpedoDeVozComAudio(ByVal usuario As String, ByVal senha As String, ByVal telefone As String, ByVal arquivobinario As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            ' The whole arquivobinario string goes into one element of the request body, so its
            ' length adds directly to the request size and to the time Invoke blocks.
            Dim results() As Object = Me.Invoke("enviarTorpedoDeVozComAudio", New Object() {usuario, senha, telefone, arquivobinario})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub enviarTorpedoDeVozComAudioAsync(ByVal usuario As String, ByVal senha As String, ByVal telefone As String, ByVal arquivobinario As String)
            Me.enviarTorpedoDeVozComAudioAsync(usuario, senha, telefone, arquivobinario, Nothing)
        End Sub
        
        Public Overloads Sub enviarTorpedoDeVozComAudioAsync(ByVal usuario As String, ByVal senha As String, ByVal telefone As String, ByVal arquivobinario As String, ByVal userState As Object)
            If (Me.enviarTorpedoDeVozComAudioOperationCompleted Is Nothing) Then
                Me.enviarTorpedoDeVozComAudioOperationCompleted = AddressOf Me.OnenviarTorpedoDeVozComAudioOperationCompleted
            End If
            ' The caller's thread returns at once even for a large arquivobinario, and the upload
            ' continues in the background until the completion event fires.
            Me.InvokeAsync("enviarTorpedoDeVozComAudio", New Object() {usuario, senha, telefone, arquivobinario}, Me.enviarTorpedoDeVozComAudioOperationCompleted, userState)
        End Sub
        
        Private Sub OnenviarTorpedoDeVozComAudioOperationCompleted(ByVal arg As Object)
            If (Not (Me.enviarTorpedoDeVozComAudioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent enviarTorpedoDeVozComAudioCompleted(Me, New enviarTorpedoDeVozComAudioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same order as enviarTorpedoDeVozComFrase, with interacao added as the fifth value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/enviarTorpedoDeVozComFraseComInteracao", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function enviarTorpedoDeVozComFraseComInteracao(ByVal usuario As String, ByVal senha As String, ByVal telefone As String, ByVal frase As String, ByVal interacao As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            ' Five values in order: credentials, telefone, frase, then interacao. Swapping frase
            ' and interacao still compiles, since both are String, but the service reads them in
            ' swapped roles.
            Dim results() As Object = Me.Invoke("enviarTorpedoDeVozComFraseComInteracao", New Object() {usuario, senha, telefone, frase, interacao})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub enviarTorpedoDeVozComFraseComInteracaoAsync(ByVal usuario As String, ByVal senha As String, ByVal telefone As String, ByVal frase As String, ByVal interacao As String)
            Me.enviarTorpedoDeVozComFraseComInteracaoAsync(usuario, senha, telefone, frase, interacao, Nothing)
        End Sub
        
        Public Overloads Sub enviarTorpedoDeVozComFraseComInteracaoAsync(ByVal usuario As String, ByVal senha As String, ByVal telefone As String, ByVal frase As String, ByVal interacao As String, ByVal userState As Object)
            If (Me.enviarTorpedoDeVozComFraseComInteracaoOperationCompleted Is Nothing) Then
                Me.enviarTorpedoDeVozComFraseComInteracaoOperationCompleted = AddressOf Me.OnenviarTorpedoDeVozComFraseComInteracaoOperationCompleted
            End If
            ' The compiler cannot compare this array with the blocking one, because InvokeAsync
            ' accepts any Object array, so the five values must be kept in step by hand.
            Me.InvokeAsync("enviarTorpedoDeVozComFraseComInteracao", New Object() {usuario, senha, telefone, frase, interacao}, Me.enviarTorpedoDeVozComFraseComInteracaoOperationCompleted, userState)
        End Sub
        
        Private Sub OnenviarTorpedoDeVozComFraseComInteracaoOperationCompleted(ByVal arg As Object)
            ' This null test guards every completion handler in the class. Because RaiseEvent also
            ' checks, its main effect is to skip the cast and the args allocation when nobody
            ' listens.
            If (Not (Me.enviarTorpedoDeVozComFraseComInteracaoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent enviarTorpedoDeVozComFraseComInteracaoCompleted(Me, New enviarTorpedoDeVozComFraseComInteracaoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same order as enviarTorpedoDeVozComAudio, with interacao added as the fifth value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/enviarTorpedoDeVozComAudioComInteracao", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function enviarTorpedoDeVozComAudioComInteracao(ByVal usuario As String, ByVal senha As String, ByVal telefone As String, ByVal arquivobinario As String, ByVal interacao As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            ' Compared with the Frase variant, only the operation string and the fourth value
            ' differ. Element 0 of results is still the whole reply.
            Dim results() As Object = Me.Invoke("enviarTorpedoDeVozComAudioComInteracao", New Object() {usuario, senha, telefone, arquivobinario, interacao})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub enviarTorpedoDeVozComAudioComInteracaoAsync(ByVal usuario As String, ByVal senha As String, ByVal telefone As String, ByVal arquivobinario As String, ByVal interacao As String)
            Me.enviarTorpedoDeVozComAudioComInteracaoAsync(usuario, senha, telefone, arquivobinario, interacao, Nothing)
        End Sub
        
        Public Overloads Sub enviarTorpedoDeVozComAudioComInteracaoAsync(ByVal usuario As String, ByVal senha As String, ByVal telefone As String, ByVal arquivobinario As String, ByVal interacao As String, ByVal userState As Object)
            If (Me.enviarTorpedoDeVozComAudioComInteracaoOperationCompleted Is Nothing) Then
                Me.enviarTorpedoDeVozComAudioComInteracaoOperationCompleted = AddressOf Me.OnenviarTorpedoDeVozComAudioComInteracaoOperationCompleted
            End If
            ' The userState passed here is held by the base class until completion and comes back
            ' unchanged in the event; it is not sent to the service.
            Me.InvokeAsync("enviarTorpedoDeVozComAudioComInteracao", New Object() {usuario, senha, telefone, arquivobinario, interacao}, Me.enviarTorpedoDeVozComAudioComInteracaoOperationCompleted, userState)
        End Sub
        
        Private Sub OnenviarTorpedoDeVozComAudioComInteracaoOperationCompleted(ByVal arg As Object)
            If (Not (Me.enviarTorpedoDeVozComAudioComInteracaoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent enviarTorpedoDeVozComAudioComInteracaoCompleted(Me, New enviarTorpedoDeVozComAudioComInteracaoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the credentials and then id. The reply is raw text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/consultarStatusTorpedoDeVoz", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function consultarStatusTorpedoDeVoz(ByVal usuario As String, ByVal senha As String, ByVal id As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            ' Polling by calling this in a loop blocks the caller on each round trip. The async
            ' form with a distinct userState per id lets several queries overlap.
            Dim results() As Object = Me.Invoke("consultarStatusTorpedoDeVoz", New Object() {usuario, senha, id})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub consultarStatusTorpedoDeVozAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String)
            Me.consultarStatusTorpedoDeVozAsync(usuario, senha, id, Nothing)
        End Sub
        
        Public Overloads Sub consultarStatusTorpedoDeVozAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String, ByVal userState As Object)
            If (Me.consultarStatusTorpedoDeVozOperationCompleted Is Nothing) Then
                Me.consultarStatusTorpedoDeVozOperationCompleted = AddressOf Me.OnconsultarStatusTorpedoDeVozOperationCompleted
            End If
            Me.InvokeAsync("consultarStatusTorpedoDeVoz", New Object() {usuario, senha, id}, Me.consultarStatusTorpedoDeVozOperationCompleted, userState)
        End Sub
        
        Private Sub OnconsultarStatusTorpedoDeVozOperationCompleted(ByVal arg As Object)
            If (Not (Me.consultarStatusTorpedoDeVozCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent consultarStatusTorpedoDeVozCompleted(Me, New consultarStatusTorpedoDeVozCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameter shape as consultarStatusTorpedoDeVoz. Only the operation name sent to the
        ''' service differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/consultarRetornoTorpedoDeVoz", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function consultarRetornoTorpedoDeVoz(ByVal usuario As String, ByVal senha As String, ByVal id As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            ' Nothing here caches or orders queries, so a status query and this one for the same
            ' id are two independent requests with independent replies.
            Dim results() As Object = Me.Invoke("consultarRetornoTorpedoDeVoz", New Object() {usuario, senha, id})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub consultarRetornoTorpedoDeVozAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String)
            Me.consultarRetornoTorpedoDeVozAsync(usuario, senha, id, Nothing)
        End Sub
        
        Public Overloads Sub consultarRetornoTorpedoDeVozAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String, ByVal userState As Object)
            If (Me.consultarRetornoTorpedoDeVozOperationCompleted Is Nothing) Then
                Me.consultarRetornoTorpedoDeVozOperationCompleted = AddressOf Me.OnconsultarRetornoTorpedoDeVozOperationCompleted
            End If
            ' Same three values and order as the blocking function. Only the operation string
            ' separates this call from the status query.
            Me.InvokeAsync("consultarRetornoTorpedoDeVoz", New Object() {usuario, senha, id}, Me.consultarRetornoTorpedoDeVozOperationCompleted, userState)
        End Sub
        
        Private Sub OnconsultarRetornoTorpedoDeVozOperationCompleted(ByVal arg As Object)
            If (Not (Me.consultarRetornoTorpedoDeVozCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent consultarRetornoTorpedoDeVozCompleted(Me, New consultarRetornoTorpedoDeVozCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletes by id. The outcome comes back only as returned text, unless the service raises a
        ''' fault.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/apagarTorpedoDeVoz", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function apagarTorpedoDeVoz(ByVal usuario As String, ByVal senha As String, ByVal id As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            ' id is not checked for Nothing or empty here; such a value is still sent, and the
            ' service decides the outcome.
            Dim results() As Object = Me.Invoke("apagarTorpedoDeVoz", New Object() {usuario, senha, id})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub apagarTorpedoDeVozAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String)
            Me.apagarTorpedoDeVozAsync(usuario, senha, id, Nothing)
        End Sub
        
        Public Overloads Sub apagarTorpedoDeVozAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String, ByVal userState As Object)
            If (Me.apagarTorpedoDeVozOperationCompleted Is Nothing) Then
                Me.apagarTorpedoDeVozOperationCompleted = AddressOf Me.OnapagarTorpedoDeVozOperationCompleted
            End If
            ' Two async deletions of different ids may complete in either order. The userState is
            ' the way to tell which completion belongs to which id.
            Me.InvokeAsync("apagarTorpedoDeVoz", New Object() {usuario, senha, id}, Me.apagarTorpedoDeVozOperationCompleted, userState)
        End Sub
        
        Private Sub OnapagarTorpedoDeVozOperationCompleted(ByVal arg As Object)
            If (Not (Me.apagarTorpedoDeVozCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent apagarTorpedoDeVozCompleted(Me, New apagarTorpedoDeVozCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' arquivo is a single string element, escaped by the serializer like the other XML-file
        ''' operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/enviarTorpedoDeVozComXML", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function enviarTorpedoDeVozComXML(ByVal usuario As String, ByVal senha As String, ByVal arquivo As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            ' Same three-value layout as enviarSMSComXML. Only the operation string routes the
            ' file to this operation instead of that one.
            Dim results() As Object = Me.Invoke("enviarTorpedoDeVozComXML", New Object() {usuario, senha, arquivo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub enviarTorpedoDeVozComXMLAsync(ByVal usuario As String, ByVal senha As String, ByVal arquivo As String)
            Me.enviarTorpedoDeVozComXMLAsync(usuario, senha, arquivo, Nothing)
        End Sub
        
        Public Overloads Sub enviarTorpedoDeVozComXMLAsync(ByVal usuario As String, ByVal senha As String, ByVal arquivo As String, ByVal userState As Object)
            If (Me.enviarTorpedoDeVozComXMLOperationCompleted Is Nothing) Then
                Me.enviarTorpedoDeVozComXMLOperationCompleted = AddressOf Me.OnenviarTorpedoDeVozComXMLOperationCompleted
            End If
            Me.InvokeAsync("enviarTorpedoDeVozComXML", New Object() {usuario, senha, arquivo}, Me.enviarTorpedoDeVozComXMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnenviarTorpedoDeVozComXMLOperationCompleted(ByVal arg As Object)
            If (Not (Me.enviarTorpedoDeVozComXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent enviarTorpedoDeVozComXMLCompleted(Me, New enviarTorpedoDeVozComXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends seven values in fixed order. The initial balance is a string passed without
        ''' conversion, so its number format is whatever the caller writes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/criarSubconta", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function criarSubconta(ByVal usuario As String, ByVal senha As String, ByVal nomeSubconta As String, ByVal saldoInicialSuconta As String, ByVal telefoneSubconta As String, ByVal emailSubconta As String, ByVal envioDeSenha As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            ' Slot trace: usuario 0, senha 1, nomeSubconta 2, saldoInicialSuconta 3,
            ' telefoneSubconta 4, emailSubconta 5, envioDeSenha 6. With RPC encoding the element
            ' names in the request are taken from the parameter names, so renaming a parameter,
            ' including the spelling saldoInicialSuconta, changes what the service receives.
            Dim results() As Object = Me.Invoke("criarSubconta", New Object() {usuario, senha, nomeSubconta, saldoInicialSuconta, telefoneSubconta, emailSubconta, envioDeSenha})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub criarSubcontaAsync(ByVal usuario As String, ByVal senha As String, ByVal nomeSubconta As String, ByVal saldoInicialSuconta As String, ByVal telefoneSubconta As String, ByVal emailSubconta As String, ByVal envioDeSenha As String)
            Me.criarSubcontaAsync(usuario, senha, nomeSubconta, saldoInicialSuconta, telefoneSubconta, emailSubconta, envioDeSenha, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same pending-call rules as the other async overloads. userState is the
        ''' eighth argument and is not sent to the service.
        ''' </summary>
        Public Overloads Sub criarSubcontaAsync(ByVal usuario As String, ByVal senha As String, ByVal nomeSubconta As String, ByVal saldoInicialSuconta As String, ByVal telefoneSubconta As String, ByVal emailSubconta As String, ByVal envioDeSenha As String, ByVal userState As Object)
            If (Me.criarSubcontaOperationCompleted Is Nothing) Then
                Me.criarSubcontaOperationCompleted = AddressOf Me.OncriarSubcontaOperationCompleted
            End If
            ' These seven values must mirror the blocking array one for one. An omitted or extra
            ' value is caught only at run time, when the base class matches the array against the
            ' method's parameters.
            Me.InvokeAsync("criarSubconta", New Object() {usuario, senha, nomeSubconta, saldoInicialSuconta, telefoneSubconta, emailSubconta, envioDeSenha}, Me.criarSubcontaOperationCompleted, userState)
        End Sub
        
        Private Sub OncriarSubcontaOperationCompleted(ByVal arg As Object)
            If (Not (Me.criarSubcontaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler sees the creation reply only as raw text. Any identifier it contains
                ' must be extracted from that text by the caller.
                RaiseEvent criarSubcontaCompleted(Me, New criarSubcontaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' novoSaldo is a string as well and is sent exactly as given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/adicionarSaldoSubconta", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function adicionarSaldoSubconta(ByVal usuario As String, ByVal senha As String, ByVal id As String, ByVal novoSaldo As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            ' novoSaldo follows id in the fourth slot. Trace: a caller formatting 10.5 under a
            ' culture that uses a decimal comma sends "10,5", and this method passes whichever
            ' text it is given.
            Dim results() As Object = Me.Invoke("adicionarSaldoSubconta", New Object() {usuario, senha, id, novoSaldo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub adicionarSaldoSubcontaAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String, ByVal novoSaldo As String)
            Me.adicionarSaldoSubcontaAsync(usuario, senha, id, novoSaldo, Nothing)
        End Sub
        
        Public Overloads Sub adicionarSaldoSubcontaAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String, ByVal novoSaldo As String, ByVal userState As Object)
            If (Me.adicionarSaldoSubcontaOperationCompleted Is Nothing) Then
                Me.adicionarSaldoSubcontaOperationCompleted = AddressOf Me.OnadicionarSaldoSubcontaOperationCompleted
            End If
            Me.InvokeAsync("adicionarSaldoSubconta", New Object() {usuario, senha, id, novoSaldo}, Me.adicionarSaldoSubcontaOperationCompleted, userState)
        End Sub
        
        Private Sub OnadicionarSaldoSubcontaOperationCompleted(ByVal arg As Object)
            If (Not (Me.adicionarSaldoSubcontaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent adicionarSaldoSubcontaCompleted(Me, New adicionarSaldoSubcontaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up by id. The reply is raw text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/consultarSubconta", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function consultarSubconta(ByVal usuario As String, ByVal senha As String, ByVal id As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            ' The element names usuario, senha and id come from the parameter names, so these
            ' parameters keep their names even if the method itself were renamed.
            Dim results() As Object = Me.Invoke("consultarSubconta", New Object() {usuario, senha, id})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub consultarSubcontaAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String)
            Me.consultarSubcontaAsync(usuario, senha, id, Nothing)
        End Sub
        
        Public Overloads Sub consultarSubcontaAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String, ByVal userState As Object)
            If (Me.consultarSubcontaOperationCompleted Is Nothing) Then
                Me.consultarSubcontaOperationCompleted = AddressOf Me.OnconsultarSubcontaOperationCompleted
            End If
            Me.InvokeAsync("consultarSubconta", New Object() {usuario, senha, id}, Me.consultarSubcontaOperationCompleted, userState)
        End Sub
        
        Private Sub OnconsultarSubcontaOperationCompleted(ByVal arg As Object)
            If (Not (Me.consultarSubcontaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent consultarSubcontaCompleted(Me, New consultarSubcontaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation name must stay spelled exactly as it is in the attribute, in the Invoke
        ''' call and in the method name, because all three must agree with the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/apagarSubonta", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function apagarSubonta(ByVal usuario As String, ByVal senha As String, ByVal id As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            Dim results() As Object = Me.Invoke("apagarSubonta", New Object() {usuario, senha, id})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub apagarSubontaAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String)
            Me.apagarSubontaAsync(usuario, senha, id, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async path repeats the operation string. Changing the spelling in only one place
        ''' would make the blocking and async calls send different operations.
        ''' </summary>
        Public Overloads Sub apagarSubontaAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String, ByVal userState As Object)
            If (Me.apagarSubontaOperationCompleted Is Nothing) Then
                Me.apagarSubontaOperationCompleted = AddressOf Me.OnapagarSubontaOperationCompleted
            End If
            Me.InvokeAsync("apagarSubonta", New Object() {usuario, senha, id}, Me.apagarSubontaOperationCompleted, userState)
        End Sub
        
        Private Sub OnapagarSubontaOperationCompleted(ByVal arg As Object)
            If (Not (Me.apagarSubontaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent apagarSubontaCompleted(Me, New apagarSubontaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' valor is a string sent without conversion, so its number format is the caller's
        ''' responsibility.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/enviarCobrancaPelvatecPag", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function enviarCobrancaPelvatecPag(ByVal usuario As String, ByVal senha As String, ByVal telefone As String, ByVal valor As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            ' Trace: valor written as "1000.00" or "1.000,00" is sent character for character. The
            ' retorno text is the only place a rejection shows, unless the service raises a fault.
            Dim results() As Object = Me.Invoke("enviarCobrancaPelvatecPag", New Object() {usuario, senha, telefone, valor})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub enviarCobrancaPelvatecPagAsync(ByVal usuario As String, ByVal senha As String, ByVal telefone As String, ByVal valor As String)
            Me.enviarCobrancaPelvatecPagAsync(usuario, senha, telefone, valor, Nothing)
        End Sub
        
        Public Overloads Sub enviarCobrancaPelvatecPagAsync(ByVal usuario As String, ByVal senha As String, ByVal telefone As String, ByVal valor As String, ByVal userState As Object)
            If (Me.enviarCobrancaPelvatecPagOperationCompleted Is Nothing) Then
                Me.enviarCobrancaPelvatecPagOperationCompleted = AddressOf Me.OnenviarCobrancaPelvatecPagOperationCompleted
            End If
            Me.InvokeAsync("enviarCobrancaPelvatecPag", New Object() {usuario, senha, telefone, valor}, Me.enviarCobrancaPelvatecPagOperationCompleted, userState)
        End Sub
        
        Private Sub OnenviarCobrancaPelvatecPagOperationCompleted(ByVal arg As Object)
            If (Not (Me.enviarCobrancaPelvatecPagCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent enviarCobrancaPelvatecPagCompleted(Me, New enviarCobrancaPelvatecPagCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up by id. The reply is raw text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/consultarCobrancaPelvatecPag", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function consultarCobrancaPelvatecPag(ByVal usuario As String, ByVal senha As String, ByVal id As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            ' Reuses the three-value shape of the other lookups by id; only the operation string
            ' tells them apart at the service.
            Dim results() As Object = Me.Invoke("consultarCobrancaPelvatecPag", New Object() {usuario, senha, id})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub consultarCobrancaPelvatecPagAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String)
            Me.consultarCobrancaPelvatecPagAsync(usuario, senha, id, Nothing)
        End Sub
        
        Public Overloads Sub consultarCobrancaPelvatecPagAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String, ByVal userState As Object)
            If (Me.consultarCobrancaPelvatecPagOperationCompleted Is Nothing) Then
                Me.consultarCobrancaPelvatecPagOperationCompleted = AddressOf Me.OnconsultarCobrancaPelvatecPagOperationCompleted
            End If
            Me.InvokeAsync("consultarCobrancaPelvatecPag", New Object() {usuario, senha, id}, Me.consultarCobrancaPelvatecPagOperationCompleted, userState)
        End Sub
        
        Private Sub OnconsultarCobrancaPelvatecPagOperationCompleted(ByVal arg As Object)
            If (Not (Me.consultarCobrancaPelvatecPagCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent consultarCobrancaPelvatecPagCompleted(Me, New consultarCobrancaPelvatecPagCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletes by id. The outcome comes back only as returned text, unless the service raises a
        ''' fault.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/apagarCobrancaPelvatecPag", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function apagarCobrancaPelvatecPag(ByVal usuario As String, ByVal senha As String, ByVal id As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            ' A deletion and a later query for the same id are separate requests. Started
            ' asynchronously, the query's event may arrive before the deletion's.
            Dim results() As Object = Me.Invoke("apagarCobrancaPelvatecPag", New Object() {usuario, senha, id})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub apagarCobrancaPelvatecPagAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String)
            Me.apagarCobrancaPelvatecPagAsync(usuario, senha, id, Nothing)
        End Sub
        
        Public Overloads Sub apagarCobrancaPelvatecPagAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String, ByVal userState As Object)
            If (Me.apagarCobrancaPelvatecPagOperationCompleted Is Nothing) Then
                Me.apagarCobrancaPelvatecPagOperationCompleted = AddressOf Me.OnapagarCobrancaPelvatecPagOperationCompleted
            End If
            Me.InvokeAsync("apagarCobrancaPelvatecPag", New Object() {usuario, senha, id}, Me.apagarCobrancaPelvatecPagOperationCompleted, userState)
        End Sub
        
        Private Sub OnapagarCobrancaPelvatecPagOperationCompleted(ByVal arg As Object)
            If (Not (Me.apagarCobrancaPelvatecPagCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent apagarCobrancaPelvatecPagCompleted(Me, New apagarCobrancaPelvatecPagCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' arquivo is a single string element, escaped by the serializer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/enviarCobrancaPelvatecPagComXML", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function enviarCobrancaPelvatecPagComXML(ByVal usuario As String, ByVal senha As String, ByVal arquivo As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            ' The three-value layout matches the other XML operations, so a file meant for one can
            ' be sent to another without any error from this class.
            Dim results() As Object = Me.Invoke("enviarCobrancaPelvatecPagComXML", New Object() {usuario, senha, arquivo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub enviarCobrancaPelvatecPagComXMLAsync(ByVal usuario As String, ByVal senha As String, ByVal arquivo As String)
            Me.enviarCobrancaPelvatecPagComXMLAsync(usuario, senha, arquivo, Nothing)
        End Sub
        
        Public Overloads Sub enviarCobrancaPelvatecPagComXMLAsync(ByVal usuario As String, ByVal senha As String, ByVal arquivo As String, ByVal userState As Object)
            If (Me.enviarCobrancaPelvatecPagComXMLOperationCompleted Is Nothing) Then
                Me.enviarCobrancaPelvatecPagComXMLOperationCompleted = AddressOf Me.OnenviarCobrancaPelvatecPagComXMLOperationCompleted
            End If
            Me.InvokeAsync("enviarCobrancaPelvatecPagComXML", New Object() {usuario, senha, arquivo}, Me.enviarCobrancaPelvatecPagComXMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnenviarCobrancaPelvatecPagComXMLOperationCompleted(ByVal arg As Object)
            If (Not (Me.enviarCobrancaPelvatecPagComXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent enviarCobrancaPelvatecPagComXMLCompleted(Me, New enviarCobrancaPelvatecPagComXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The two phone numbers are sent in this order, and swapping the arguments swaps their
        ''' roles at the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/criarChamadaPelvatecLig", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function criarChamadaPelvatecLig(ByVal usuario As String, ByVal senha As String, ByVal primeiroTelefone As String, ByVal segundoTelefone As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            Dim results() As Object = Me.Invoke("criarChamadaPelvatecLig", New Object() {usuario, senha, primeiroTelefone, segundoTelefone})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub criarChamadaPelvatecLigAsync(ByVal usuario As String, ByVal senha As String, ByVal primeiroTelefone As String, ByVal segundoTelefone As String)
            Me.criarChamadaPelvatecLigAsync(usuario, senha, primeiroTelefone, segundoTelefone, Nothing)
        End Sub
        
        ''' <summary>
        ''' The two numbers go into the same slots as in the blocking call; userState is not among
        ''' the sent values.
        ''' </summary>
        Public Overloads Sub criarChamadaPelvatecLigAsync(ByVal usuario As String, ByVal senha As String, ByVal primeiroTelefone As String, ByVal segundoTelefone As String, ByVal userState As Object)
            If (Me.criarChamadaPelvatecLigOperationCompleted Is Nothing) Then
                Me.criarChamadaPelvatecLigOperationCompleted = AddressOf Me.OncriarChamadaPelvatecLigOperationCompleted
            End If
            Me.InvokeAsync("criarChamadaPelvatecLig", New Object() {usuario, senha, primeiroTelefone, segundoTelefone}, Me.criarChamadaPelvatecLigOperationCompleted, userState)
        End Sub
        
        Private Sub OncriarChamadaPelvatecLigOperationCompleted(ByVal arg As Object)
            If (Not (Me.criarChamadaPelvatecLigCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent criarChamadaPelvatecLigCompleted(Me, New criarChamadaPelvatecLigCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up by id. The reply is raw text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/consultarChamadaPelvatecLig", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function consultarChamadaPelvatecLig(ByVal usuario As String, ByVal senha As String, ByVal id As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            Dim results() As Object = Me.Invoke("consultarChamadaPelvatecLig", New Object() {usuario, senha, id})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Only the query string and the matching callback differ from the other three-argument
        ''' async overloads.
        ''' </summary>
        Public Overloads Sub consultarChamadaPelvatecLigAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String)
            Me.consultarChamadaPelvatecLigAsync(usuario, senha, id, Nothing)
        End Sub
        
        Public Overloads Sub consultarChamadaPelvatecLigAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String, ByVal userState As Object)
            If (Me.consultarChamadaPelvatecLigOperationCompleted Is Nothing) Then
                Me.consultarChamadaPelvatecLigOperationCompleted = AddressOf Me.OnconsultarChamadaPelvatecLigOperationCompleted
            End If
            Me.InvokeAsync("consultarChamadaPelvatecLig", New Object() {usuario, senha, id}, Me.consultarChamadaPelvatecLigOperationCompleted, userState)
        End Sub
        
        Private Sub OnconsultarChamadaPelvatecLigOperationCompleted(ByVal arg As Object)
            If (Not (Me.consultarChamadaPelvatecLigCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent consultarChamadaPelvatecLigCompleted(Me, New consultarChamadaPelvatecLigCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletes by id. The outcome comes back only as returned text, unless the service raises a
        ''' fault.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/apagarChamadaPelvatecLig", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function apagarChamadaPelvatecLig(ByVal usuario As String, ByVal senha As String, ByVal id As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            Dim results() As Object = Me.Invoke("apagarChamadaPelvatecLig", New Object() {usuario, senha, id})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, which shares the no-state key with the other operations of
        ''' this instance.
        ''' </summary>
        Public Overloads Sub apagarChamadaPelvatecLigAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String)
            Me.apagarChamadaPelvatecLigAsync(usuario, senha, id, Nothing)
        End Sub
        
        Public Overloads Sub apagarChamadaPelvatecLigAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String, ByVal userState As Object)
            If (Me.apagarChamadaPelvatecLigOperationCompleted Is Nothing) Then
                Me.apagarChamadaPelvatecLigOperationCompleted = AddressOf Me.OnapagarChamadaPelvatecLigOperationCompleted
            End If
            Me.InvokeAsync("apagarChamadaPelvatecLig", New Object() {usuario, senha, id}, Me.apagarChamadaPelvatecLigOperationCompleted, userState)
        End Sub
        
        Private Sub OnapagarChamadaPelvatecLigOperationCompleted(ByVal arg As Object)
            If (Not (Me.apagarChamadaPelvatecLigCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent apagarChamadaPelvatecLigCompleted(Me, New apagarChamadaPelvatecLigCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends twelve values: the credentials and then ten phone slots in fixed positional order.
        ''' Every slot is sent even when unused, carrying whatever value the caller passes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/criarConferenciaPelvatecLig", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function criarConferenciaPelvatecLig(ByVal usuario As String, ByVal senha As String, ByVal primeiroTelefone As String, ByVal segundoTelefone As String, ByVal terceiroTelefone As String, ByVal quartoTelefone As String, ByVal quintoTelefone As String, ByVal sextoTelefone As String, ByVal setimoTelefone As String, ByVal oitavoTelefone As String, ByVal nonoTelefone As String, ByVal decimoTelefone As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            ' Slot trace: credentials at 0 and 1, primeiroTelefone at 2 through decimoTelefone at
            ' 11. A conference of three numbers still passes twelve values; the last seven are
            ' whatever the caller supplies, for example Nothing or an empty string.
            Dim results() As Object = Me.Invoke("criarConferenciaPelvatecLig", New Object() {usuario, senha, primeiroTelefone, segundoTelefone, terceiroTelefone, quartoTelefone, quintoTelefone, sextoTelefone, setimoTelefone, oitavoTelefone, nonoTelefone, decimoTelefone})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub criarConferenciaPelvatecLigAsync(ByVal usuario As String, ByVal senha As String, ByVal primeiroTelefone As String, ByVal segundoTelefone As String, ByVal terceiroTelefone As String, ByVal quartoTelefone As String, ByVal quintoTelefone As String, ByVal sextoTelefone As String, ByVal setimoTelefone As String, ByVal oitavoTelefone As String, ByVal nonoTelefone As String, ByVal decimoTelefone As String)
            ' Passes the ten numbers straight through with Nothing as the thirteenth argument. A
            ' slip in this long list moves every later number by one position.
            Me.criarConferenciaPelvatecLigAsync(usuario, senha, primeiroTelefone, segundoTelefone, terceiroTelefone, quartoTelefone, quintoTelefone, sextoTelefone, setimoTelefone, oitavoTelefone, nonoTelefone, decimoTelefone, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is the thirteenth argument and is not sent to the service. The ten phone slots
        ''' must keep the same order as in the blocking function.
        ''' </summary>
        Public Overloads Sub criarConferenciaPelvatecLigAsync(ByVal usuario As String, ByVal senha As String, ByVal primeiroTelefone As String, ByVal segundoTelefone As String, ByVal terceiroTelefone As String, ByVal quartoTelefone As String, ByVal quintoTelefone As String, ByVal sextoTelefone As String, ByVal setimoTelefone As String, ByVal oitavoTelefone As String, ByVal nonoTelefone As String, ByVal decimoTelefone As String, ByVal userState As Object)
            If (Me.criarConferenciaPelvatecLigOperationCompleted Is Nothing) Then
                Me.criarConferenciaPelvatecLigOperationCompleted = AddressOf Me.OncriarConferenciaPelvatecLigOperationCompleted
            End If
            ' This twelve-element array is the longest in the class. Check it value by value
            ' against the blocking version when editing, because Object() accepts any count.
            Me.InvokeAsync("criarConferenciaPelvatecLig", New Object() {usuario, senha, primeiroTelefone, segundoTelefone, terceiroTelefone, quartoTelefone, quintoTelefone, sextoTelefone, setimoTelefone, oitavoTelefone, nonoTelefone, decimoTelefone}, Me.criarConferenciaPelvatecLigOperationCompleted, userState)
        End Sub
        
        Private Sub OncriarConferenciaPelvatecLigOperationCompleted(ByVal arg As Object)
            If (Not (Me.criarConferenciaPelvatecLigCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent criarConferenciaPelvatecLigCompleted(Me, New criarConferenciaPelvatecLigCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up by id. The reply is raw text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/consultarConferenciaPelvatecLig", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function consultarConferenciaPelvatecLig(ByVal usuario As String, ByVal senha As String, ByVal id As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            Dim results() As Object = Me.Invoke("consultarConferenciaPelvatecLig", New Object() {usuario, senha, id})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing, like the other short overloads.
        ''' </summary>
        Public Overloads Sub consultarConferenciaPelvatecLigAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String)
            Me.consultarConferenciaPelvatecLigAsync(usuario, senha, id, Nothing)
        End Sub
        
        Public Overloads Sub consultarConferenciaPelvatecLigAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String, ByVal userState As Object)
            If (Me.consultarConferenciaPelvatecLigOperationCompleted Is Nothing) Then
                Me.consultarConferenciaPelvatecLigOperationCompleted = AddressOf Me.OnconsultarConferenciaPelvatecLigOperationCompleted
            End If
            Me.InvokeAsync("consultarConferenciaPelvatecLig", New Object() {usuario, senha, id}, Me.consultarConferenciaPelvatecLigOperationCompleted, userState)
        End Sub
        
        Private Sub OnconsultarConferenciaPelvatecLigOperationCompleted(ByVal arg As Object)
            If (Not (Me.consultarConferenciaPelvatecLigCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent consultarConferenciaPelvatecLigCompleted(Me, New consultarConferenciaPelvatecLigCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation name contains a non-ASCII letter. It must match exactly in the method
        ''' name, the attribute and the Invoke call, because changing any one of them breaks the
        ''' metadata lookup or the request the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.vexxmobile.com.br/webservices/webservice.php/apagarConferênciaPelvatecLig", RequestNamespace:="http://www.vexxmobile.com.br/webservices", ResponseNamespace:="http://www.vexxmobile.com.br/webservices")>  _
        Public Function apagarConferênciaPelvatecLig(ByVal usuario As String, ByVal senha As String, ByVal id As String) As <System.Xml.Serialization.SoapElementAttribute("retorno")> String
            Dim results() As Object = Me.Invoke("apagarConferênciaPelvatecLig", New Object() {usuario, senha, id})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub apagarConferênciaPelvatecLigAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String)
            ' The non-ASCII method name is called here as well, so every overload has to be
            ' renamed together.
            Me.apagarConferênciaPelvatecLigAsync(usuario, senha, id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same pending-call rules as the other async overloads. The operation name
        ''' passed to InvokeAsync must match the method name above character for character.
        ''' </summary>
        Public Overloads Sub apagarConferênciaPelvatecLigAsync(ByVal usuario As String, ByVal senha As String, ByVal id As String, ByVal userState As Object)
            If (Me.apagarConferênciaPelvatecLigOperationCompleted Is Nothing) Then
                Me.apagarConferênciaPelvatecLigOperationCompleted = AddressOf Me.OnapagarConferênciaPelvatecLigOperationCompleted
            End If
            Me.InvokeAsync("apagarConferênciaPelvatecLig", New Object() {usuario, senha, id}, Me.apagarConferênciaPelvatecLigOperationCompleted, userState)
        End Sub
        
        Private Sub OnapagarConferênciaPelvatecLigOperationCompleted(ByVal arg As Object)
            ' The backing field tested here is the non-ASCII event name with Event appended,
            ' following the same pattern as the other events in this class.
            If (Not (Me.apagarConferênciaPelvatecLigCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent apagarConferênciaPelvatecLigCompleted(Me, New apagarConferênciaPelvatecLigCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class, which cancels the pending call started with the same
        ''' userState. The completion event of that call then reports Cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Calls started without a userState share one key, so CancelAsync(Nothing) cancels
            ' whichever such call is pending, whatever its operation.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only for a URL whose host is "localhost", in any letter case, and whose
        ''' port is 1024 or higher. Nothing or an empty string gives False. Any other string must be
        ''' an absolute URI, because the Uri constructor otherwise throws UriFormatException, and
        ''' that exception reaches the constructor or the Url setter.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' The short-circuit keeps Nothing away from the Uri constructor, which throws
            ' ArgumentNullException for Nothing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' An absolute URI parses here. For http with no port written, Port reports 80, and for
            ' https 443; both are below 1024.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
