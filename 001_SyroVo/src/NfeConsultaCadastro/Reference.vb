Option Strict On
Option Explicit On


Namespace NfeConsultaCadastro
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub consultaCadastro2CompletedEventHandler(ByVal sender As Object, ByVal e As consultaCadastro2CompletedEventArgs)
End Namespace
