''' <summary>
''' Shared text and number helpers for preparing field values. Valida_String strips listed symbols
''' and accents through Limpatexto (which already calls retiraAcentos). It runs retiraAcentos again,
''' then fRetiraEnter turns quotes, CR and LF into spaces. Finally it pads to MaxCar, cuts to MaxCar
''' and trims, so "Olá" + CR + LF + "Mundo" with MaxCar 5 yields "Ola". Formata_campo_str left-pads
''' to a width or keeps the rightmost characters; Aleatorio uses it to keep at most 8 digits of a
''' value drawn between its bounds. ConveteNumero formats with the current culture, then drops "."
''' and turns "," into ".".
''' </summary>
Module Mdl_Funcoes

    Public Function Aleatorio(ByVal Minimo As Long, ByVal Maximo As Long) As Long
        Dim var_Rand As Long

        Randomize()

        var_Rand = CLng(((Minimo - Maximo) * Rnd() + Maximo))
        var_Rand = CLng(Formata_campo_str(8, var_Rand, "0"))

        Aleatorio = var_Rand
    End Function

    Public Function Formata_campo_str(ByVal qt_necessario As Integer, ByVal Valor As String, ByVal valor_preencher As String) As String
        Dim Resto As Integer
        Dim tamanho As Integer

        tamanho = Len(Valor)

        Resto = qt_necessario - tamanho

        If Not Resto <= 0 Then
            Formata_campo_str = StrDup(Resto, valor_preencher) & Valor
        Else
            Formata_campo_str = Right(Valor, qt_necessario)
        End If

    End Function

    Public Function ConveteNumero(ByVal Dnum As Decimal, ByVal Ncasa As Integer) As String
        ConveteNumero = FormatNumber(Dnum, Ncasa)
        ConveteNumero = Replace(ConveteNumero, ".", "")
        ConveteNumero = Replace(ConveteNumero, ",", ".")
    End Function

    Public Function Limpatexto(ByVal strTexto As String) As String

        Dim i As Integer
        Dim strNovoTexto As String
        Dim letras As String = "()*@#$&~^``´'ºª§°"

        strNovoTexto = strTexto

        For i = 0 To letras.Length - 1
            strNovoTexto = strNovoTexto.Replace(letras(i).ToString, String.Empty) 'Troca o caracter especial por vazio

        Next

        Return retiraAcentos(strNovoTexto)

    End Function

    Public Function retiraAcentos(ByVal texto As String) As String
        Dim com_acentos As String = "ÄÅÁÂÀÃäáâàãÉÊËÈéêëèÍÎÏÌíîïìÖÓÔÒÕöóôòõÜÚÛüúûùÇç"
        Dim sem_acentos As String = "AAAAAAaaaaaEEEEeeeeIIIIiiiiOOOOOoooooUUUuuuuCc"
        For i As Integer = 0 To com_acentos.Length - 1
            texto = texto.Replace(com_acentos(i).ToString, sem_acentos(i).ToString)
        Next
        Return texto
    End Function

    Public Function fRetiraEnter(ByVal Texto As String) As String

        On Error GoTo LercaixaF0
        Dim Y As Long

        fRetiraEnter = ""

        Texto = Trim(Texto)

        For Y = 1 To Len(Texto)
            Console.WriteLine(Mid(Texto, Y, 1))
            Console.WriteLine(Asc(Mid(Texto, Y, 1)))
            If Asc(Mid(Texto, Y, 1)) <> 39 And Asc(Mid(Texto, Y, 1)) <> 34 And Asc(Mid(Texto, Y, 1)) <> 13 And Asc(Mid(Texto, Y, 1)) <> 10 Then
                fRetiraEnter = fRetiraEnter & Mid(Texto, Y, 1)
            Else
                fRetiraEnter = fRetiraEnter & " "
            End If
        Next Y

LercaixaF0:
    End Function

    Public Function Valida_String(ByVal strtexto As String, ByVal MaxCar As Long, Optional ByVal bRetiraEspacos As Boolean = False) As String

        On Error GoTo FunValidaString_Error

        strtexto = Limpatexto(strtexto)
        strtexto = retiraAcentos(strtexto)
        strtexto = fRetiraEnter(strtexto)

        strtexto = Mid(strtexto & Space(MaxCar), 1, MaxCar)
        strtexto = Trim(strtexto)
        Valida_String = strtexto
        Console.WriteLine(strtexto)

        Exit Function

FunValidaString_Error:
    End Function

    Public Function Busca_Arquivo() As String
        Dim OFD As System.Windows.Forms.OpenFileDialog
        OFD = New System.Windows.Forms.OpenFileDialog
        OFD.Filter = "Arquivos NFE (*.XML)|*.xml"
        Dim resultado As DialogResult = OFD.ShowDialog
        Busca_Arquivo = OFD.FileName
    End Function

    Public Function OnlyNumeros(ByVal x As String) As String

        Dim k As Integer
        Dim vRet As String

        Try

            vRet = ""
            For k = 1 To Len(x)
                If Mid(x, k, 1) = "0" Or Mid(x, k, 1) = "1" Or Mid(x, k, 1) = "2" Or Mid(x, k, 1) = "3" Or Mid(x, k, 1) = "4" Or Mid(x, k, 1) = "5" Or Mid(x, k, 1) = "6" Or Mid(x, k, 1) = "7" Or Mid(x, k, 1) = "8" Or Mid(x, k, 1) = "9" Then
                    vRet = vRet & Mid(x, k, 1)
                End If
            Next k

            Return vRet

        Catch ex As Exception
            Return 0
        End Try

    End Function

End Module
