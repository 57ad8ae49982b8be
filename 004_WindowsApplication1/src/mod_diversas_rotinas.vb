Module mod_diversas_rotinas
    ''' <summary>
    ''' Returns the key code to keep it or 0 to drop it; digits, dot, comma, backspace, Enter and
    ''' space pass.
    ''' </summary>
    Public Function SoNumeros(ByVal Keyascii As Short) As Short
        If InStr("1234567890.,", Chr(Keyascii)) = 0 Then
            SoNumeros = 0
        Else
            SoNumeros = Keyascii
        End If
        Select Case Keyascii
            Case Keys.Back
                SoNumeros = Keyascii
            Case Keys.Enter
                SoNumeros = Keyascii
            Case Keys.Space
                SoNumeros = Keyascii
        End Select
    End Function

    'Guarda a rotina em execução para a mensagem de erro
    Public Sub Rotina_Erro(ByVal vRotina As String)
        smenserro = "Erro na rotina " & vRotina
    End Sub

    Public Function IsValidEmail(ByVal vEmail As String) As Boolean
        Return System.Text.RegularExpressions.Regex.IsMatch(vEmail, "^[^@\s]+@[^@\s]+\.[^@\s]+$")
    End Function
End Module
