' Reads a whole text file, then splits its text at the delimiter into a string array.
Imports System.IO

public Class class_ler_arquivo
    Public Shared Function lerArquivo(ByVal vCaminho_Empresa As String, ByVal delimitador As String)

        Dim reader As String, lines() As String
        Using read As StreamReader = File.OpenText(vCaminho_Empresa)
            reader = read.ReadToEnd
        End Using

        ' Text without the delimiter gives a one-element array.
        lines = Split(reader, delimitador)

        Return lines

    End Function
End Class
