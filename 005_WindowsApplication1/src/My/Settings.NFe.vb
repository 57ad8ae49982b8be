Option Strict On
Option Explicit On

Namespace My

    ' The NF-e settings: the SEFAZ server that both NF-e libraries send every service to (on this machine: the
    ' SEFAZ stand-in of stubs/Sefaz), and the signing certificate by its serial number (SyroVo's HKCU\nfe) and by
    ' its subject (TalroLio); "xxxx" and "" leave the choice to the certificate window.
    Partial Friend NotInheritable Class MySettings

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:40100/")>  _
        Public ReadOnly Property Servidor_SEFAZ() As String
            Get
                Return CType(Me("Servidor_SEFAZ"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("xxxx")>  _
        Public ReadOnly Property Certificado_Serie() As String
            Get
                Return CType(Me("Certificado_Serie"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public ReadOnly Property Certificado_Nome() As String
            Get
                Return CType(Me("Certificado_Nome"),String)
            End Get
        End Property
    End Class
End Namespace
