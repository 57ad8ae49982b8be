' Fields here hold the form's NFe and XML helper objects and the startup folder, created with the
' form, and disposal releases the designer components before base cleanup.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Security.Cryptography.X509Certificates
Imports TalroLio

Partial Class frm_cad_nfe
    Inherits System.Windows.Forms.Form

    Dim NF As New SyroVo.NFe
    Dim TALROLIO_NFE As New TalroLio.Alsalia_NFe
    Private talrolio_xml As New TalroLio.Alsalia_XML
    Dim envios As New TalroLio.Alsalia_NFe
    ''' <summary>
    ''' Read once when the form is built, at field initialization.
    ''' </summary>
    Dim diretorio As String = Application.StartupPath

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes base disposal run even if releasing components throws.
        Try
            ' Components are released only on explicit disposal, not from the finalizer path.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
