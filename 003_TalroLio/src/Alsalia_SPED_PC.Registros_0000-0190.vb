' Builds the pipe-delimited lines for records 0000 through 0190 and passes each one, with the
' output path Arquivo, to GravaArquivo. Every Registro_ method follows the same path: a few
' consistency checks that only show a message box, assembly of the line in the shared Texto field,
' a GravaArquivo call, and then an increment of that record's Conta counter. Registro_0000 deletes
' any file already at Arquivo and also emits the 0001 line, so for a given output it has to run
' before the other methods. Each method returns True once its lines are handed over. On an
' exception it shows Err.Number and Err.Description and returns False.
Partial Public Class Alsalia_SPED_PC
    Inherits Alsalia_Funcao
    Implements SPED_PC

    ''' <summary>
    ''' These counters are auto-implemented Integer properties, so each one starts at 0 and holds
    ''' whatever value is assigned to it. The methods in this file increment only the
    ''' Conta0000–Conta0190 counters, none of the ones declared here.
    ''' </summary>
    Public Property ContaD350 As Integer Implements SPED_PC.ContaD350
    Public Property ContaD359 As Integer Implements SPED_PC.ContaD359
    Public Property ContaD500 As Integer Implements SPED_PC.ContaD500
    Public Property ContaD501 As Integer Implements SPED_PC.ContaD501
    Public Property ContaD505 As Integer Implements SPED_PC.ContaD505
    Public Property ContaD509 As Integer Implements SPED_PC.ContaD509
    Public Property ContaD600 As Integer Implements SPED_PC.ContaD600
    Public Property ContaD601 As Integer Implements SPED_PC.ContaD601
    Public Property ContaD605 As Integer Implements SPED_PC.ContaD605
    Public Property ContaD609 As Integer Implements SPED_PC.ContaD609
    Public Property ContaD990 As Integer Implements SPED_PC.ContaD990
    Public Property ContaF001 As Integer Implements SPED_PC.ContaF001
    Public Property ContaF010 As Integer Implements SPED_PC.ContaF010
    Public Property ContaF100 As Integer Implements SPED_PC.ContaF100
    Public Property ContaF111 As Integer Implements SPED_PC.ContaF111
    Public Property ContaF120 As Integer Implements SPED_PC.ContaF120
    Public Property ContaF129 As Integer Implements SPED_PC.ContaF129
    Public Property ContaF130 As Integer Implements SPED_PC.ContaF130
    Public Property ContaF139 As Integer Implements SPED_PC.ContaF139
    Public Property ContaF150 As Integer Implements SPED_PC.ContaF150
    Public Property ContaF200 As Integer Implements SPED_PC.ContaF200
    Public Property ContaF205 As Integer Implements SPED_PC.ContaF205
    Public Property ContaF210 As Integer Implements SPED_PC.ContaF210
    Public Property ContaF211 As Integer Implements SPED_PC.ContaF211
    Public Property ContaF500 As Integer Implements SPED_PC.ContaF500
    Public Property ContaF509 As Integer Implements SPED_PC.ContaF509
    Public Property ContaF510 As Integer Implements SPED_PC.ContaF510
    Public Property ContaF519 As Integer Implements SPED_PC.ContaF519
    Public Property ContaF525 As Integer Implements SPED_PC.ContaF525
    Public Property ContaF550 As Integer Implements SPED_PC.ContaF550
    Public Property ContaF559 As Integer Implements SPED_PC.ContaF559
    Public Property ContaF560 As Integer Implements SPED_PC.ContaF560
    Public Property ContaF569 As Integer Implements SPED_PC.ContaF569
    Public Property ContaF600 As Integer Implements SPED_PC.ContaF600
    Public Property ContaF700 As Integer Implements SPED_PC.ContaF700
    Public Property ContaF800 As Integer Implements SPED_PC.ContaF800
    Public Property ContaF990 As Integer Implements SPED_PC.ContaF990
    Public Property ContaM001 As Integer Implements SPED_PC.ContaM001
    Public Property ContaM100 As Integer Implements SPED_PC.ContaM100
    Public Property ContaM105 As Integer Implements SPED_PC.ContaM105
    Public Property ContaM110 As Integer Implements SPED_PC.ContaM110
    Public Property ContaM200 As Integer Implements SPED_PC.ContaM200
    Public Property ContaM210 As Integer Implements SPED_PC.ContaM210
    Public Property ContaM211 As Integer Implements SPED_PC.ContaM211
    Public Property ContaM220 As Integer Implements SPED_PC.ContaM220
    Public Property ContaM230 As Integer Implements SPED_PC.ContaM230
    Public Property ContaM300 As Integer Implements SPED_PC.ContaM300
    Public Property ContaM350 As Integer Implements SPED_PC.ContaM350
    Public Property ContaM400 As Integer Implements SPED_PC.ContaM400
    Public Property ContaM410 As Integer Implements SPED_PC.ContaM410
    Public Property ContaM500 As Integer Implements SPED_PC.ContaM500
    Public Property ContaM505 As Integer Implements SPED_PC.ContaM505
    Public Property ContaM510 As Integer Implements SPED_PC.ContaM510
    Public Property ContaM600 As Integer Implements SPED_PC.ContaM600
    Public Property ContaM610 As Integer Implements SPED_PC.ContaM610
    Public Property ContaM611 As Integer Implements SPED_PC.ContaM611
    Public Property ContaM620 As Integer Implements SPED_PC.ContaM620
    Public Property ContaM630 As Integer Implements SPED_PC.ContaM630
    Public Property ContaM700 As Integer Implements SPED_PC.ContaM700
    Public Property ContaM800 As Integer Implements SPED_PC.ContaM800
    Public Property ContaM810 As Integer Implements SPED_PC.ContaM810
    Public Property ContaM990 As Integer Implements SPED_PC.ContaM990
    Public Property Conta9001 As Integer Implements SPED_PC.Conta9001
    Public Property Conta9900 As Integer Implements SPED_PC.Conta9900
    Public Property Conta9990 As Integer Implements SPED_PC.Conta9990
    Public Property Conta9999 As Integer Implements SPED_PC.Conta9999




    Public Function Registro_0000(Optional ByVal Versao As String = "002", Optional ByVal Escrituracao As String = "0", Optional ByVal Situacao As String = "0", Optional ByVal Recibo As String = "", Optional ByVal DtInicio As String = "", Optional ByVal DtFim As String = "", Optional ByVal Nome As String = "", Optional ByVal CNPJ As String = "", Optional ByVal UF As String = "", Optional ByVal CodMunicipio As String = "", Optional ByVal Suframa As String = "", Optional ByVal Natureza As String = "", Optional ByVal Atividade As String = "", Optional ByVal Movimento As String = "0") As Boolean Implements SPED_PC.Registro_0000
        Try
            ' Deleting the file makes Registro_0000 start the output afresh. Calling it again
            ' after other records were written to the same path removes whatever that file already
            ' held.
            If System.IO.File.Exists(Arquivo) = True Then
                System.IO.File.Delete(Arquivo)
            End If
            'CONSISTÊNCIA
            If Len(LpNumero(Versao)) <> 3 Then
                ' None of these checks stops the method: a bad value shows a message, and the line
                ' is still built and written with the value exactly as given.
                MsgBox("Erro CAMPO VERSÃO...!!!" & vbCr & vbCr & "O campo versão deverá conter exatamente 3 números.", MsgBoxStyle.Critical, "TalroLio")
            End If

            ' Only the exact strings "0" and "1" pass; a value such as "2" fails both comparisons
            ' and raises the message.
            If Escrituracao <> "0" And Escrituracao <> "1" Then
                MsgBox("Erro CAMPO TIPO DE ESCRITURAÇÃO...!!!" & vbCr & vbCr & "Você deverá informar o campo corretamente.", MsgBoxStyle.Critical, "TalroLio")
            End If

            ' Accepted values are "0" through "4", compared as text, so " 1" with a leading space
            ' would be rejected.
            If Situacao <> "0" And Situacao <> "1" And Situacao <> "2" And Situacao <> "3" And Situacao <> "4" Then
                MsgBox("Erro CAMPO IND. DE SITUAÇÃO...!!!" & vbCr & vbCr & "Você deverá informar o campo corretamente.", MsgBoxStyle.Critical, "TalroLio")
            End If

            ' Natureza is compared as two-character text: "01" passes, but "1" fails all three
            ' comparisons and shows the message even though it is numerically the same.
            If Natureza <> "00" And Natureza <> "01" And Natureza <> "02" Then
                MsgBox("Erro CAMPO IND. DE NATUREZA...!!!" & vbCr & vbCr & "Você deverá informar o campo corretamente.", MsgBoxStyle.Critical, "TalroLio")
            End If

            ' The accepted set skips 5 to 8, so "5" triggers the message while "9" passes.
            If Atividade <> "0" And Atividade <> "1" And Atividade <> "2" And Atividade <> "3" And Atividade <> "4" And Atividade <> "9" Then
                MsgBox("Erro CAMPO IND. DE ATIVIDADE...!!!" & vbCr & vbCr & "Você deverá informar o campo corretamente.", MsgBoxStyle.Critical, "TalroLio")
            End If
            'Fim

            Texto = "|0000|"
            ' Each field is appended followed by a pipe, so the finished line both starts and ends
            ' with "|", and an empty value still keeps its column as "||".
            Texto = Texto & LpNumero(Versao) & "|" 'versão do layout do arquivo
            Texto = Texto & LpNumero(Escrituracao) & "|" 'tipo escrituração
            Texto = Texto & LpNumero(Situacao) & "|" 'ind. de situação
            Texto = Texto & Recibo & "|" 'nr. do recibo
            ' CDate depends on the current culture. The default empty DtInicio makes CDate throw,
            ' which jumps to the Catch block before anything is written. The result is day, month
            ' and four-digit year with no separators.
            Texto = Texto & Format(CDate(DtInicio), "ddMMyyyy") & "|"
            Texto = Texto & Format(CDate(DtFim), "ddMMyyyy") & "|"
            ' Mid keeps at most the first 100 characters, and a shorter name passes whole; Trim
            ' then drops surrounding spaces left after the cut.
            Texto = Texto & Trim(Mid(Nome, 1, 100)) & "|"

            ' The CNPJ is cut to 14 characters after LpNumero, and the municipality code below is
            ' cut to 7.
            Texto = Texto & Mid(LpNumero(CNPJ), 1, 14) & "|"
            Texto = Texto & Mid(UF, 1, 2) & "|"
            Texto = Texto & Mid(LpNumero(CodMunicipio), 1, 7) & "|"
            Texto = Texto & Suframa & "|"
            ' Natureza goes through LpNumero, but Atividade is written exactly as received.
            Texto = Texto & LpNumero(Natureza) & "|"
            Texto = Texto & Atividade & "|"

            ' The counter is incremented only after GravaArquivo returns; if GravaArquivo throws,
            ' the Catch block runs and Conta0000 stays unchanged.
            GravaArquivo(Arquivo, Texto) : Conta0000 = Conta0000 + 1

            ' The same call emits the 0001 line, whose only field is Movimento. If this part
            ' fails, the 0000 line already handed over is not taken back.
            Texto = "|0001|"
            Texto = Texto & Movimento & "|"
            GravaArquivo(Arquivo, Texto) : Conta0001 = Conta0001 + 1
            ' True is reached only after both the 0000 and 0001 lines have been passed to
            ' GravaArquivo.
            Return True
        Catch ex As Exception
            ' After the message, the function ends without a Return, so Visual Basic gives back
            ' the default False.
            MsgBox("Erro no sistema Função Registro 0000: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' The three required-field checks only show messages; a contact with an empty Nome, CPF or CRC
    ''' is still written with empty columns.
    ''' </summary>
    Public Function Registro_0100(Optional ByVal Nome As String = "", Optional ByVal CPF As String = "", Optional ByVal CRC As String = "", Optional ByVal CNPJ As String = "", Optional ByVal CEP As String = "", Optional ByVal Endereco As String = "", Optional ByVal Numero As String = "", Optional ByVal Complemento As String = "", Optional ByVal Bairro As String = "", Optional ByVal Fone As String = "", Optional ByVal Fax As String = "", Optional ByVal Email As String = "", Optional ByVal CodMunicipio As String = "") As Boolean Implements SPED_PC.Registro_0100
        Try
            If Nome = String.Empty Then
                MsgBox("Erro CAMPO NOME DO CONTADOR...!!!" & vbCr & vbCr & "Você deverá informar o campo corretamente.", MsgBoxStyle.Critical, "TalroLio")
            End If
            If CPF = String.Empty Then
                MsgBox("Erro CAMPO CPF DO CONTADOR...!!!" & vbCr & vbCr & "Você deverá informar o campo corretamente.", MsgBoxStyle.Critical, "TalroLio")
            End If
            If CRC = String.Empty Then
                MsgBox("Erro CAMPO CRC DO CONTADOR...!!!" & vbCr & vbCr & "Você deverá informar o campo corretamente.", MsgBoxStyle.Critical, "TalroLio")
            End If

            Texto = "|0100|"
            ' Unlike Registro_0000, the name is cut to 100 characters here without a Trim.
            Texto = Texto & Mid(Nome, 1, 100) & "|"
            Texto = Texto & LpNumero(CPF) & "|"
            Texto = Texto & Mid(CRC, 1, 15) & "|"
            Texto = Texto & LpNumero(CNPJ) & "|"
            Texto = Texto & LpNumero(CEP) & "|"
            Texto = Texto & Mid(Endereco, 1, 60) & "|"
            Texto = Texto & Mid(Numero, 1, 10) & "|"
            Texto = Texto & Mid(Complemento, 1, 60) & "|"
            Texto = Texto & Mid(Bairro, 1, 60) & "|"
            ' Fone and Fax are each cut to their first 10 characters, after any formatting the
            ' caller included.
            Texto = Texto & Mid(Fone, 1, 10) & "|"
            Texto = Texto & Mid(Fax, 1, 10) & "|"
            Texto = Texto & Mid(Email, 1, 255) & "|"
            Texto = Texto & LpNumero(CodMunicipio) & "|"
            GravaArquivo(Arquivo, Texto) : Conta0100 = Conta0100 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 0100: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' No field is checked or truncated here, so the caller must supply values already in final
    ''' form; Incidencia defaults to "1".
    ''' </summary>
    Public Function Registro_0110(Optional ByVal Incidencia As String = "1", Optional ByVal Metodo As String = "", Optional ByVal Tipo As String = "", Optional ByVal Criterio As String = "") As Boolean Implements SPED_PC.Registro_0110
        Try
            Texto = "|0110|"
            Texto = Texto & Incidencia & "|"
            Texto = Texto & Metodo & "|"
            Texto = Texto & Tipo & "|"
            Texto = Texto & Criterio & "|"
            GravaArquivo(Arquivo, Texto) : Conta0110 = Conta0110 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 0110: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' The amounts are strings written verbatim, so the caller controls the decimal format; each
    ''' defaults to "0,00", with a comma decimal separator.
    ''' </summary>
    Public Function Registro_0111(Optional ByVal RBTributada As String = "0,00", Optional ByVal RBnTributada As String = "0,00", Optional ByVal RBCumulativa As String = "0,00", Optional ByVal RBnCumulativa As String = "0,00", Optional ByVal RBTotal As String = "0,00") As Boolean Implements SPED_PC.Registro_0111
        Try
            Texto = "|0111|"
            Texto = Texto & RBTributada & "|"
            Texto = Texto & RBnTributada & "|"
            Texto = Texto & RBCumulativa & "|"
            Texto = Texto & RBnCumulativa & "|"
            Texto = Texto & RBTotal & "|"
            GravaArquivo(Arquivo, Texto) : Conta0111 = Conta0111 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 0111: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Both fields are written exactly as given, with no length limit and no check.
    ''' </summary>
    Public Function Registro_0120(Optional ByVal Mes As String = "", Optional ByVal Informacao As String = "") As Boolean Implements SPED_PC.Registro_0120
        Try
            Texto = "|0120|"
            Texto = Texto & Mes & "|"
            Texto = Texto & Informacao & "|"
            GravaArquivo(Arquivo, Texto) : Conta0120 = Conta0120 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 0120: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Only the CNPJ and the city code are normalized, through LpNumero and cuts to 14 and 7
    ''' characters; all other fields pass through unchanged.
    ''' </summary>
    Public Function Registro_0140(Optional ByVal Codigo As String = "", Optional ByVal Nome As String = "", Optional ByVal Cnpj As String = "", Optional ByVal UF As String = "", Optional ByVal Inscricao As String = "", Optional ByVal CodCidade As String = "", Optional ByVal Municipal As String = "", Optional ByVal Suframa As String = "") As Boolean Implements SPED_PC.Registro_0140
        Try
            Texto = "|0140|"
            Texto = Texto & Codigo & "|"
            Texto = Texto & Nome & "|"
            Texto = Texto & Mid(LpNumero(Cnpj), 1, 14) & "|"
            Texto = Texto & UF & "|"
            Texto = Texto & Inscricao & "|"
            Texto = Texto & Mid(LpNumero(CodCidade), 1, 7) & "|"
            Texto = Texto & Municipal & "|"
            Texto = Texto & Suframa & "|"
            GravaArquivo(Arquivo, Texto) : Conta0140 = Conta0140 + 1
            Return True

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 0140: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Like Registro_0111, the values are written as the caller formats them, with "0,00" defaults
    ''' and Incidencia defaulting to "1".
    ''' </summary>
    Public Function Registro_0145(Optional ByVal Incidencia As String = "1", Optional ByVal ValorPJ As String = "0,00", Optional ByVal ValorContribuicao As String = "0,00", Optional ByVal ValorRemuneracao As String = "0,00", Optional ByVal Informacao As String = "") As Boolean Implements SPED_PC.Registro_0145
        Try
            Texto = "|0145|"
            Texto = Texto & Incidencia & "|"
            Texto = Texto & ValorPJ & "|"
            Texto = Texto & ValorContribuicao & "|"
            Texto = Texto & ValorRemuneracao & "|"
            Texto = Texto & Informacao & "|"
            GravaArquivo(Arquivo, Texto) : Conta0145 = Conta0145 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 0145: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Registro_0150(Optional ByVal Codigo As String = "", Optional ByVal Nome As String = "", Optional ByVal CodPais As String = "", Optional ByVal CNPJ As String = "", Optional ByVal CPF As String = "", Optional ByVal IE As String = "", Optional ByVal CodMunicipio As String = "", Optional ByVal Suframa As String = "", Optional ByVal Endereco As String = "", Optional ByVal Numero As String = "", Optional ByVal Complemento As String = "", Optional ByVal Bairro As String = "") As Boolean Implements SPED_PC.Registro_0150
        Try
            'CONSISTÊNCIA
            If Nome = String.Empty Then
                MsgBox("Erro CAMPO NOME DO PARTICIPANTE...!!!" & vbCr & vbCr & "Você deverá informar o campo corretamente.", MsgBoxStyle.Critical, "TalroLio")
            End If

            ' The message appears only when both CPF and CNPJ are empty; either one alone
            ' satisfies this check.
            If CPF = String.Empty And CNPJ = String.Empty Then
                MsgBox("Erro CAMPO CNPJ / CPF DO PARTICIPANTE...!!!" & vbCr & vbCr & "Você deverá informar o campo corretamente.", MsgBoxStyle.Critical, "TalroLio")
            End If

            ' An empty CodPais is also non-numeric, so the first comparison adds nothing to the
            ' result; the value is still written after LpNumero.
            If CodPais = String.Empty Or Not IsNumeric(CodPais) Then
                MsgBox("Erro CAMPO CÓDIGO DO PAÍS...!!!" & vbCr & vbCr & "Você deverá informar o campo corretamente.", MsgBoxStyle.Critical, "TalroLio")
            End If

            If Endereco = String.Empty Then
                MsgBox("Erro CAMPO ENDEREÇO DO PARTICIPANTE...!!!" & vbCr & vbCr & "Você deverá informar o campo corretamente.", MsgBoxStyle.Critical, "TalroLio")
            End If
            'Fim

            Texto = "|0150|"
            Texto = Texto & Mid(Codigo, 1, 60) & "|"
            Texto = Texto & Mid(Nome, 1, 100) & "|"
            Texto = Texto & LpNumero(CodPais) & "|"
            ' The CNPJ column is filled only when the LpNumero result has exactly 14 characters.
            ' With 13 or 15 characters the column is left empty, but the pipe keeps the column
            ' count.
            If Len(LpNumero(CNPJ)) = 14 Then
                Texto = Texto & LpNumero(CNPJ) & "|"
            Else
                Texto = Texto & "|"
            End If

            ' The CPF column takes any LpNumero result shorter than 14 characters, so an
            ' 11-character value is written. A 14-character value goes only to the CNPJ column,
            ' and both columns can be filled in the same line.
            If Len(LpNumero(CPF)) < 14 Then
                Texto = Texto & LpNumero(CPF) & "|"
            Else
                Texto = Texto & "|"
            End If

            ' IE is cut to 14 characters, while CodMunicipio is not cut at all in this record.
            Texto = Texto & Mid(LpNumero(IE), 1, 14) & "|"
            Texto = Texto & LpNumero(CodMunicipio) & "|"
            Texto = Texto & Mid(Suframa, 1, 9) & "|" 'aceita letras e números
            Texto = Texto & Mid(Endereco, 1, 60) & "|"
            ' Numero is limited to 9 characters here, against 10 in Registro_0100.
            Texto = Texto & Mid(Numero, 1, 9) & "|"
            Texto = Texto & Mid(Complemento, 1, 60) & "|"
            Texto = Texto & Mid(Bairro, 1, 60) & "|"
            GravaArquivo(Arquivo, Texto) : Conta0150 = Conta0150 + 1
            Return True

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 0150: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' The unit code is cut to its first 6 characters and the description to 255; neither is
    ''' checked for being empty.
    ''' </summary>
    Public Function Registro_0190(Optional ByVal Unidade As String = "", Optional ByVal Descricao As String = "") As Boolean Implements SPED_PC.Registro_0190
        Try
            Texto = "|0190|"
            Texto = Texto & Mid(Unidade, 1, 6) & "|"
            Texto = Texto & Mid(Descricao, 1, 255) & "|"
            GravaArquivo(Arquivo, Texto) : Conta0190 = Conta0190 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 0190: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

End Class
