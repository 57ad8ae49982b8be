Option Strict On
Option Explicit On

Namespace My

    ' The servers the program sends e-mail, project images and their previews to (on this machine: the local SMTP, FTP and HTTP servers of stubs/servidores).
    Partial Friend NotInheritable Class MySettings

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")>  _
        Public ReadOnly Property Servidor_SMTP() As String
            Get
                Return CType(Me("Servidor_SMTP"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("40025")>  _
        Public ReadOnly Property Porta_SMTP() As Integer
            Get
                Return CType(Me("Porta_SMTP"),Integer)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ftp://127.0.0.1:40021")>  _
        Public ReadOnly Property Servidor_FTP() As String
            Get
                Return CType(Me("Servidor_FTP"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:40080")>  _
        Public ReadOnly Property Servidor_Imagens() As String
            Get
                Return CType(Me("Servidor_Imagens"),String)
            End Get
        End Property
    End Class
End Namespace
