' Declares the handler signature for nfeConsultaNF2 completion: the sender plus its
' completed-event arguments.
Option Strict On
Option Explicit On


Namespace Consulta2
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
    Public Delegate Sub nfeConsultaNF2CompletedEventHandler(ByVal sender As Object, ByVal e As nfeConsultaNF2CompletedEventArgs)
    
End Namespace
