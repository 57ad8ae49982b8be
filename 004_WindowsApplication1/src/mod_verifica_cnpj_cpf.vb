Imports ADODB
Imports System.Data.OleDb

Module mod_verifica_cnpj_cpf
    'FUNCAO PARA VERIFICAR CPF
    Public Function CheckCPF(ByVal cpf As String) As Boolean
        'verificar cpf se e valido antes de gravar
        Dim Soma As Integer, Resto As Integer, Ctrl As Integer
        ' Only length is checked, so a formatted CPF with dots or dash fails, and a non-digit
        ' counts as 0 through Val.
        If Len(Trim(cpf)) <> 11 Then
            CheckCPF = False
            Exit Function
        End If
        Soma = 0
        For Ctrl = 1 To 9
            Soma = Soma + Val(Mid(cpf, Ctrl, 1)) * (11 - Ctrl)
        Next
        ' This is 11 minus Soma Mod 11; for Soma 162 the remainder is 8, giving digit 3.
        Resto = 11 - (Soma - Int(Soma / 11) * 11)
        If Resto = 10 Or Resto = 11 Then Resto = 0
        'primeiro digito
        If Resto <> Val(Mid(cpf, 10, 1)) Then
            CheckCPF = False
            Exit Function
        End If
        'segundo digito
        Soma = 0
        For Ctrl = 1 To 10
            ' Weights run 11 down to 2 and now include the first check digit.
            Soma = Soma + Val(Mid(cpf, Ctrl, 1)) * (12 - Ctrl)
        Next
        Resto = 11 - (Soma - Int(Soma / 11) * 11)
        If Resto = 10 Or Resto = 11 Then Resto = 0
        If Resto <> Val(Mid(cpf, 11, 1)) Then
            CheckCPF = False
            Exit Function
        End If
        CheckCPF = True
        Exit Function
    End Function
    'FUNÇÃO QUE CALCULA CGC ( CGC-SP OU CGC/MF ) RETORNA TRUE SE A EXPRESSÃO FOR CORRETA
    ' False se não

    'FUNÇÃO PRA VERIFICAR CNPJ
    Public Function checkCGC(ByVal CGC As String) As Boolean
        Dim i, contador As Object
        Dim soma, resto, dig1, dig2 As Object
        ' Val(CGC) > 0 rejects input whose leading number is zero; any other length, including
        ' formatted text, returns False.
        If Len(CGC) = 8 And Val(CGC) > 0 Then
            'E INSCRIÇÃO ESTADUAL ( CGC-SP )
            soma = 0
            contador = 0
            dig1 = 0
            For i = 1 To 7
                soma = Val(Mid(CGC, i, 1))
                ' A digit in an odd position is doubled, and two-digit results add their digits, so
                ' 7 gives 14, counted as 5.
                If i Mod 2 <> 0 Then soma = soma * 2
                If soma > 9 Then
                    contador = contador + Int(soma / 10) + soma Mod 10
                Else
                    contador = contador + soma
                End If
            Next
            'Resto da divisão
            dig1 = IIf(contador Mod 10 <> 0, 10 - (contador Mod 10), 0)
            checkCGC = IIf(dig1 = Val(Mid(CGC, 8, 1)), True, False)
            'retorna TRUE se digito calculado for igual ao ultimo digito
        ElseIf Len(CGC) = 14 And Val(CGC) > 0 Then
            'E CGC/MF
            soma = 0
            contador = 0
            dig1 = 0
            dig2 = 0
            ' Weights cycle 5,4,3,2 then 9 down to 2 across the first 12 digits.
            resto = 5
            For i = 1 To 12
                'CALCULO PRIMEIRO DIGITO
                soma = soma + Val(Mid(CGC, i, 1)) * resto
                resto = IIf(resto > 2, resto - 1, 9)
            Next
            soma = soma Mod 11
            ' Remainders 0 and 1 give digit 0; a remainder of 3 gives 8.
            dig1 = IIf(soma > 1, 11 - soma, 0)
            resto = 6
            soma = 0
            For i = 1 To 13
                'CALCULO SEGUNDO DIGIGO
                soma = soma + Val(Mid(CGC, i, 1)) * resto
                resto = IIf(resto > 2, resto - 1, 9)
            Next
            soma = soma Mod 11

            dig2 = IIf(soma > 1, 11 - soma, 0)
            'RETORNA TRUE SE D1 E D2 CALCULADOS FOR IGUAL AO ULTIMOS DIGITOS
            checkCGC = IIf(dig1 = Val(Mid(CGC, 13, 1)) And dig2 = Val(Mid(CGC, 14, 1)), True, False)
        Else
            checkCGC = False
        End If
    End Function

End Module
