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

    'Cifra a senha do usuário para gravar em usuario.senha: PBKDF2 (SHA-256, 10000 voltas) com sal aleatório
    'de 16 bytes, gravado como "pbkdf2$" & sal & "$" & hash, ambos em base64
    Public Function Senha_Cifrada(ByVal senha As String) As String
        Dim sal(15) As Byte
        Using gerador As New System.Security.Cryptography.RNGCryptoServiceProvider
            gerador.GetBytes(sal)
        End Using
        Using pbkdf2 As New System.Security.Cryptography.Rfc2898DeriveBytes(senha, sal, 10000, System.Security.Cryptography.HashAlgorithmName.SHA256)
            Return "pbkdf2$" & Convert.ToBase64String(sal) & "$" & Convert.ToBase64String(pbkdf2.GetBytes(32))
        End Using
    End Function

    'Confere a senha digitada com a gravada em usuario.senha: cifrada por Senha_Cifrada (comparada em tempo
    'fixo) ou, gravada antes da cifra, em texto
    Public Function Senha_Confere(ByVal digitada As String, ByVal gravada As String) As Boolean
        If Not gravada.StartsWith("pbkdf2$") Then Return digitada = gravada
        Dim partes() As String = gravada.Split("$"c)
        Dim sal() As Byte = Convert.FromBase64String(partes(1))
        Dim esperado() As Byte = Convert.FromBase64String(partes(2))
        Dim calculado() As Byte
        Using pbkdf2 As New System.Security.Cryptography.Rfc2898DeriveBytes(digitada, sal, 10000, System.Security.Cryptography.HashAlgorithmName.SHA256)
            calculado = pbkdf2.GetBytes(esperado.Length)
        End Using
        Dim diferenca As Integer = 0
        For i As Integer = 0 To esperado.Length - 1
            diferenca = diferenca Or (calculado(i) Xor esperado(i))
        Next
        Return diferenca = 0
    End Function
End Module
