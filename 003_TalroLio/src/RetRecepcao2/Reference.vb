' Declares the handler signature for nfeRetRecepcao2 completion, receiving the sender and its
' completed-event arguments.
Option Strict On
Option Explicit On


Namespace RetRecepcao2
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
    Public Delegate Sub nfeRetRecepcao2CompletedEventHandler(ByVal sender As Object, ByVal e As nfeRetRecepcao2CompletedEventArgs)
    
End Namespace
