' Declares the handler signature for nfeInutilizacaoNF2 completion, receiving the sender and its
' completed-event arguments.
Option Strict On
Option Explicit On


Namespace Inutilizacao2
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
    Public Delegate Sub nfeInutilizacaoNF2CompletedEventHandler(ByVal sender As Object, ByVal e As nfeInutilizacaoNF2CompletedEventArgs)
    
End Namespace
