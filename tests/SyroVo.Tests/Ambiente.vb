Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Windows.Forms

''' <summary>
''' What the program's setup leaves for SyroVo: HKCU\nfe pointing at the local SEFAZ stand-in, the nfe
''' folders and schemas under PathPrincipal, and a certificate made with openssl in Mono's "My" store
''' (its key through certmgr, its CA among the trusted ones). Starts the stand-in when none listens.
''' </summary>
Public Class Ambiente
    Implements IDisposable

    Public Shared ReadOnly Pasta As String = Path.Combine(Path.GetTempPath(), "syrovo-testes")
    Public Const URL As String = "http://127.0.0.1:40100/"
    Private ReadOnly Sefaz As Process
    ''' <summary>Closes the message boxes the library shows on failure, so that a broken job fails its test instead of waiting for a click.</summary>
    Private ReadOnly Vigia As New Threading.Timer(AddressOf Fechar, Nothing, 3000, 3000)

    Public Sub New()
        If Environment.GetEnvironmentVariable("MONO_IOMAP") <> "all" Then Throw New InvalidOperationException("SyroVo writes Windows paths: run the tests with MONO_IOMAP=all (tests/run)")
        If Directory.Exists(Pasta) Then Directory.Delete(Pasta, True)
        For Each d In {"nfe/arquivos/enviado", "nfe/retornos", "nfe/schemas"}
            Directory.CreateDirectory(Path.Combine(Pasta, d))
        Next
        Dim bin As String = Path.GetDirectoryName(GetType(Ambiente).Assembly.Location)
        For Each xsd In Directory.GetFiles(Path.Combine(bin, "schemas"))
            File.Copy(xsd, Path.Combine(Pasta, "nfe/schemas", Path.GetFileName(xsd)))
        Next

        Dim raiz As String = bin
        Do Until Directory.Exists(Path.Combine(raiz, "stubs")) : raiz = Path.GetDirectoryName(raiz) : Loop
        ' certmgr now and then stores a key that Mono's store does not join to its certificate: make another.
        Dim serie As String = ""
        For i As Integer = 1 To 5
            Dim sh As Process = Process.Start(New ProcessStartInfo("bash", """" & Path.Combine(raiz, "tests/certificado") & """ TESTE") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim dirCert As String = sh.StandardOutput.ReadToEnd.Trim
            sh.WaitForExit()
            serie = New X509Certificate2(Path.Combine(dirCert, "c.cer")).SerialNumber
            Dim loja As New X509Store("My", StoreLocation.CurrentUser)
            loja.Open(OpenFlags.ReadOnly)
            If loja.Certificates.Find(X509FindType.FindBySerialNumber, serie, True).Cast(Of X509Certificate2).Any(Function(c) c.HasPrivateKey) Then Exit For
        Next

        Dim r As RegistryKey = Registry.CurrentUser.CreateSubKey("nfe")
        r.SetValue("PathPrincipal", Pasta)
        r.SetValue("NoSerieCertificado", serie)
        r.SetValue("UnidadeFederadaCodigo", "35")
        r.SetValue("UnidadeFederada", "SP")
        r.SetValue("Ambiente", "2")
        r.SetValue("Modelo", "55")
        r.SetValue("Serie", "1")
        r.SetValue("CNPJ", "11222333000181")
        For Each s In {"NfeStatusServico", "NfeConsultaNF", "NfeRecepcao", "NfeRetRecepcao", "NfeConsultaProtocolo", "NfeCancelamento", "NfeInutilizacao", "NfeRecepcaoEvento", "nfeConsultaDest"}
            r.SetValue(s, URL & s & ".asmx")
        Next
        r.Close()

        If Not Escutando() Then
            Sefaz = Process.Start(New ProcessStartInfo("mono", Path.Combine(raiz, "stubs/Sefaz/bin/Debug/Sefaz.exe") & " 40100") With {.UseShellExecute = False})
            For i As Integer = 1 To 100
                If Escutando() Then Exit For
                Threading.Thread.Sleep(100)
            Next
        End If
    End Sub

    Private Shared Function Escutando() As Boolean
        Try
            Using c As New TcpClient("127.0.0.1", 40100)
                Return True
            End Using
        Catch
            Return False
        End Try
    End Function

    Private Shared Sub Fechar(estado As Object)
        Try
            For Each f As Form In Application.OpenForms
                Console.WriteLine("MsgBox: " & CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f)))
                f.BeginInvoke(New MethodInvoker(AddressOf f.Close))
            Next
        Catch
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Vigia.Dispose()
        If Sefaz IsNot Nothing Then Sefaz.Kill()
    End Sub
End Class
