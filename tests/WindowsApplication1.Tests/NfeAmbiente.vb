Imports System.IO
Imports System.Security.Cryptography.X509Certificates

''' <summary>
''' What the program's install leaves for its NF-e screens: the certificate that its settings name, made in
''' Mono's "My" store (its CA trusted) by the README's command, a SEFAZ stand-in of its own (fresh data, since the
''' test screen always sends note 1) in the SEFAZ setting, the schemas the build copies
''' also in the program's folder, and TalroLio's c:\Renvavo folders.
''' </summary>
Public Class NfeAmbiente
    Implements IDisposable

    Private ReadOnly Sefaz As Process

    Public Sub New()
        Dim raiz As String = Directory.GetCurrentDirectory()
        Do Until Directory.Exists(Path.Combine(raiz, "stubs")) : raiz = Path.GetDirectoryName(raiz) : Loop
        Dim cfg As WindowsApplication1.My.MySettings = WindowsApplication1.My.MySettings.Default
        Dim cert As X509Certificate2 = Nothing
        ' One certificate of this name in the store (TalroLio takes the first of the name); certmgr now and
        ' then stores a key that Mono's store does not join to its certificate: make another.
        Do While cert Is Nothing OrElse Not cert.HasPrivateKey
            Dim loja As New X509Store("My", StoreLocation.CurrentUser)
            loja.Open(OpenFlags.ReadWrite)
            loja.RemoveRange(loja.Certificates.Find(X509FindType.FindBySubjectDistinguishedName, cfg.Certificado_Nome, False))
            loja.Close()
            Dim sh As Process = Process.Start(New ProcessStartInfo("bash", """" & Path.Combine(raiz, "tests/certificado") & """ ERP 11222333") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            sh.StandardOutput.ReadToEnd()
            loja.Open(OpenFlags.ReadOnly)
            cert = loja.Certificates.Find(X509FindType.FindBySerialNumber, cfg.Certificado_Serie, False).Find(X509FindType.FindBySubjectDistinguishedName, cfg.Certificado_Nome, False)(0)
            loja.Close()
        Loop
        Dim dados As String = Path.Combine(Path.GetTempPath(), "sefaz-programa")
        If Directory.Exists(dados) Then Directory.Delete(dados, True)
        Sefaz = Process.Start(New ProcessStartInfo("mono", Path.Combine(raiz, "stubs/Sefaz/bin/Debug/Sefaz.exe") & " 40109 " & dados) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Sefaz.StandardOutput.ReadLine()

        cfg("Servidor_SEFAZ") = "http://127.0.0.1:40109/"
        If Directory.Exists(Windows.Forms.Application.StartupPath & "/nfe") Then Directory.Delete(Windows.Forms.Application.StartupPath & "/nfe", True)
        For Each d In {Windows.Forms.Application.StartupPath & "/nfe/arquivos/enviado", "c:/Renvavo/nfe_saida/log", "c:/Renvavo/nfe_saida/xmldestinatario"}
            Directory.CreateDirectory(d)
        Next
        For Each d In {Windows.Forms.Application.StartupPath & "/nfe/schemas/", "c:/Renvavo/nfe_saida/esquema2/"}
            Directory.CreateDirectory(d)
            For Each xsd In Directory.GetFiles("nfe/schemas")
                File.Copy(xsd, d & Path.GetFileName(xsd), True)
            Next
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Sefaz.Kill()
    End Sub
End Class
