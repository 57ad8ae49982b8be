' Pairs a completion-handler delegate for nfeConsultaNFDest with the argument class that handlers
' receive.
Option Strict On
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace NfeConsultaDestinatario
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub nfeConsultaNFDestCompletedEventHandler(ByVal sender As Object, ByVal e As nfeConsultaNFDestCompletedEventArgs)
    
    ''' <summary>
    ''' Declares no members of its own, so handlers get only what EventArgs provides.
    ''' </summary>
    Public Class nfeConsultaNFDestCompletedEventArgs
        Inherits System.EventArgs
    End Class

End Namespace
