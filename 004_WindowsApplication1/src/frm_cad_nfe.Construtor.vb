' Pairs the form's constructor, which only builds the designer controls, with a Dispose that frees
' the component container before the base form; the fields below are created with each form.
Imports SyroVo.NFe
Imports TalroLio
Partial Public Class frm_cad_nfe
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer

    Private NF As New SyroVo.NFe
    Private TALROLIO_NFE As New TalroLio.Alsalia_NFe
    Private talrolio_xml As New TalroLio.Alsalia_XML
    Private envios As New TalroLio.Alsalia_NFe
    Private diretorio As String = Application.StartupPath

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The disposing check keeps a finalizer call from touching the components, and the
            ' Nothing check covers a form with none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Since this sits in Finally, the base form is still disposed if freeing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
