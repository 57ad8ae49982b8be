Option Strict On
Option Explicit On


Namespace NfeDownloadNF
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub nfeDownloadNFCompletedEventHandler(ByVal sender As Object, ByVal e As nfeDownloadNFCompletedEventArgs)
End Namespace
