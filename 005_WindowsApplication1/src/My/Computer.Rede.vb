' Stand-in for My.Computer.Network.UploadFile with showUI: Mono's progress dialog of UploadFile fails (its controls are never made), so the upload runs here under a plain progress window.
Namespace My

    Partial Friend Class MyComputer

        Private ReadOnly m_Rede As New Rede

        Public Shadows ReadOnly Property Network() As Rede
            Get
                Return m_Rede
            End Get
        End Property
    End Class

    Friend Class Rede
        Inherits Microsoft.VisualBasic.Devices.Network

        Public Shadows Sub UploadFile(ByVal sourceFileName As String, ByVal address As String, ByVal userName As String, ByVal password As String, ByVal showUI As Boolean, ByVal connectionTimeout As Integer)
            Dim progresso As Form = Nothing
            If showUI Then
                progresso = New Form With {.Text = "Uploading '" & address & "'...", .Size = New Size(420, 60), .StartPosition = FormStartPosition.CenterScreen, .ControlBox = False}
                progresso.Show()
                progresso.Refresh()
            End If
            Try
                MyBase.UploadFile(sourceFileName, address, userName, password, False, connectionTimeout)
            Finally
                If progresso IsNot Nothing Then progresso.Close()
            End Try
        End Sub
    End Class
End Namespace
