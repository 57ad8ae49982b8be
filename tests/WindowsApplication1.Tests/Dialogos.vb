''' <summary>
''' Answers the modal dialogs that a handler opens while a test runs it: a file dialog gets Arquivo (and its button named in Botoes), an
''' input box gets Texto, a message box its first button (OK or Yes), a window without buttons is left alone; the message boxes' texts are kept in Textos.
''' Only the latest one still open answers, so a test's own is not raced by the one its base class keeps.
''' </summary>
Friend Class Dialogos
    Implements IDisposable

    Public Arquivo As String = ""
    Public Texto As String = ""
    Public Botoes As String() = {"Save", "Open"}
    Public ReadOnly Textos As New List(Of String)
    Private Shared ReadOnly Abertos As New List(Of Dialogos)
    Private WithEvents Relogio As New Windows.Forms.Timer With {.Interval = 100, .Enabled = True}

    Public Sub New()
        Abertos.Add(Me)
    End Sub

    Private Sub Relogio_Tick(sender As Object, e As EventArgs) Handles Relogio.Tick
        If Abertos.Last IsNot Me Then Return
        For i As Integer = Windows.Forms.Application.OpenForms.Count - 1 To 0 Step -1
            Dim f As Windows.Forms.Form = Windows.Forms.Application.OpenForms(i)
            If Not (f.Modal AndAlso f.Visible) Then Continue For
            Dim mensagem = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If mensagem IsNot Nothing Then Textos.Add(CStr(mensagem.GetValue(f)))
            Dim botao As Windows.Forms.Button = Nothing
            For Each c As Windows.Forms.Control In f.Controls
                If c.GetType Is GetType(Windows.Forms.ComboBox) AndAlso Not c.Text.Contains("*") Then c.Text = Arquivo
                If TypeOf c Is Windows.Forms.TextBox Then c.Text = Texto
                If TypeOf c Is Windows.Forms.Button AndAlso c.Visible AndAlso (botao Is Nothing OrElse Botoes.Contains(c.Text)) Then botao = CType(c, Windows.Forms.Button)
            Next
            If botao Is Nothing Then Continue For
            f.BeginInvoke(New Windows.Forms.MethodInvoker(AddressOf botao.PerformClick))
            Exit For
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Abertos.Remove(Me)
        Relogio.Dispose()
    End Sub
End Class
