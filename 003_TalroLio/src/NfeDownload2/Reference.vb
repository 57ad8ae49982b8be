' Declares the handler signature for nfeDownloadNF completion.
Option Strict On
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace NfeDownload2
    
    ''' <summary>
    ''' Any method subscribed to this completion event must take an Object sender and an
    ''' nfeDownloadNFCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub nfeDownloadNFCompletedEventHandler(ByVal sender As Object, ByVal e As nfeDownloadNFCompletedEventArgs)
    
End Namespace
