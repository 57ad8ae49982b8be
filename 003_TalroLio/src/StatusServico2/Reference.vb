Option Strict On
Option Explicit On


Namespace StatusServico2
    
    ''' <summary>
    ''' Handlers for nfeStatusServicoNF2 completion must match this signature; e carries the
    ''' outcome.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
    Public Delegate Sub nfeStatusServicoNF2CompletedEventHandler(ByVal sender As Object, ByVal e As nfeStatusServicoNF2CompletedEventArgs)
    
End Namespace
