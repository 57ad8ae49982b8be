Imports System.Text

''' <summary>
''' Text helpers for the XML the library builds: keys, CNPJ, dates and justifications.
''' </summary>
Module Mdl_Funcoes

    ''' <summary>
    ''' Keeps letters, digits and spaces, without accents: "11.222.333/0001-81" gives
    ''' "11222333000181" and "2011-08-04" gives "20110804".
    ''' </summary>
    Public Function Limpatexto(ByVal strTexto As String) As String
        Dim sb As New StringBuilder
        For Each c As Char In retiraAcentos(strTexto)
            If Char.IsLetterOrDigit(c) OrElse c = " "c Then sb.Append(c)
        Next
        Return sb.ToString
    End Function

    Public Function retiraAcentos(ByVal texto As String) As String
        Dim com_acentos As String = "ÄÅÁÂÀÃäáâàãÉÊËÈéêëèÍÎÏÌíîïìÖÓÔÒÕöóôòõÜÚÛüúûùÇç"
        Dim sem_acentos As String = "AAAAAAaaaaaEEEEeeeeIIIIiiiiOOOOOoooooUUUuuuuCc"
        For i As Integer = 0 To com_acentos.Length - 1
            texto = texto.Replace(com_acentos(i).ToString, sem_acentos(i).ToString)
        Next
        Return texto
    End Function

    ''' <summary>
    ''' Check digit of the access key: weights 2 to 9 from the right, 11 minus the remainder of
    ''' the sum by 11, and 0 when that gives 10 or 11.
    ''' </summary>
    Public Function DigitoModulo11(ByVal Numero As String) As Integer
        Dim soma As Integer = 0
        Dim peso As Integer = 2
        For i As Integer = Numero.Length - 1 To 0 Step -1
            soma += Val(Numero(i)) * peso
            peso = IIf(peso = 9, 2, peso + 1)
        Next
        Dim dv As Integer = 11 - (soma Mod 11)
        Return IIf(dv > 9, 0, dv)
    End Function

    ''' <summary>
    ''' The number with Ncasa decimals and no thousands separator: 1525.22 gives "1525.22", or
    ''' "152522" when Separador is False.
    ''' </summary>
    Public Function ConveteNumero(ByVal Dnum As Double, ByVal Ncasa As Integer, ByVal Separador As Boolean) As String
        ConveteNumero = Dnum.ToString("F" & Ncasa, Globalization.CultureInfo.InvariantCulture)
        If Not Separador Then ConveteNumero = ConveteNumero.Replace(".", "")
    End Function

    ''' <summary>
    ''' The first digitos characters of texto.
    ''' </summary>
    Public Function CortaTexto(ByVal texto As String, ByVal digitos As Integer) As String
        Return If(texto.Length > digitos, texto.Substring(0, digitos), texto)
    End Function

    ''' <summary>
    ''' The last digitos characters of texto: 2012 and 2 give "12".
    ''' </summary>
    Public Function CortaTextoEsquerda(ByVal texto As String, ByVal digitos As Integer) As String
        Return If(texto.Length > digitos, texto.Substring(texto.Length - digitos), texto)
    End Function

End Module
