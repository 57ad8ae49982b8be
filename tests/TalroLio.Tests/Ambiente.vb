Imports System.Windows.Forms

''' <summary>
''' What the program leaves for TalroLio: its registry keys (PAF\Local, Caminho\Cupom) pointing at a
''' work folder, the device stand-in's log there, and someone answering the library's message boxes
''' (Yes to every question; each text is kept in Mensagens).
''' </summary>
Public Class Ambiente
    Public Shared ReadOnly Pasta As String = Path.Combine(Path.GetTempPath(), "talrolio-testes") & "/"
    Public Shared ReadOnly Mensagens As New List(Of String)
    Private Shared Iniciado As Boolean

    Public Sub New()
        If Iniciado Then Return
        Iniciado = True
        If Environment.GetEnvironmentVariable("MONO_IOMAP") <> "all" Then Throw New InvalidOperationException("TalroLio writes Windows paths: run the tests with MONO_IOMAP=all (tests/run)")
        If Directory.Exists(Pasta) Then Directory.Delete(Pasta, True)
        Directory.CreateDirectory(Pasta)
        Environment.SetEnvironmentVariable("TALROLIO_DEVICE_LOG", Pasta & "dispositivos.log")
        Dim f As New Global.TalroLio.Alsalia_Funcao
        f.Registro("Local", Pasta, "PAF")
        f.Registro("Cupom", Pasta, "Caminho")
        Dim t As New Threading.Thread(AddressOf Responder) With {.IsBackground = True}
        t.Start()
    End Sub

    ''' <summary>The device calls made since the last look, in order.</summary>
    Public Shared Function Chamadas() As String()
        Dim log As String = Pasta & "dispositivos.log"
        If Not File.Exists(log) Then Return {}
        Dim c() As String = File.ReadAllLines(log)
        File.Delete(log)
        Return c
    End Function

    Private Shared Sub Responder()
        Dim texto = Type.GetType("System.Windows.Forms.MessageBox+MessageBoxForm, System.Windows.Forms").GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Do
            Threading.Thread.Sleep(50)
            Try
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                    If f.GetType.FullName.EndsWith("MessageBoxForm") AndAlso f.Visible AndAlso f.Tag Is Nothing Then
                        f.Tag = "respondida"
                        SyncLock Mensagens
                            Mensagens.Add(CStr(texto.GetValue(f)))
                        End SyncLock
                        f.BeginInvoke(Sub() f.DialogResult = DialogResult.Yes)
                    End If
                Next
            Catch ex As InvalidOperationException
            End Try
        Loop
    End Sub
End Class
