Imports System.Reflection
Imports System.Windows.Forms

''' <summary>Answers the program's message boxes during a test: each box is closed with Resposta and its text kept in Textos.</summary>
Public Module Mensagens
    Public ReadOnly Textos As New List(Of String)
    Public Resposta As DialogResult = DialogResult.Yes
    <ThreadStatic> Private Relogio As Timer

    Public Sub Responder(Optional comResposta As DialogResult = DialogResult.Yes)
        Textos.Clear()
        Resposta = comResposta
        If Relogio Is Nothing Then
            Relogio = New Timer With {.Interval = 50}
            AddHandler Relogio.Tick, AddressOf Fechar
            Relogio.Start()
        End If
    End Sub

    Private Sub Fechar(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Textos.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = Resposta
            End If
        Next
    End Sub
End Module
