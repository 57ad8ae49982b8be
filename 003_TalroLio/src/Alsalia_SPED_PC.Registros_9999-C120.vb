' Builds the pipe-delimited lines for the register types shown here. Each Registro_ method
' assembles one line in the shared Texto field, passes it with Arquivo to GravaArquivo, and then
' raises that register's own Conta counter. The closing methods Registro_A990 and Registro_9999
' read those counters back, so they must be called after the registers they total. Registro_A990
' totals the A counters including itself, and Registro_9999 adds up the counters of every block it
' names. Any exception is caught and reported in a critical message box, and because the Catch
' path sets no result, the function then returns False.
Partial Public Class Alsalia_SPED_PC
    Inherits Alsalia_Funcao
    Implements SPED_PC
#Region " _9999 "
    ''' <summary>
    ''' Call this after every other register. It only reads the counters, so any line written later
    ''' is missing from the total. It assigns Conta9999 rather than incrementing it.
    ''' </summary>
    Public Function Registro_9999() As Boolean Implements SPED_PC.Registro_9999
        Try
            ' The sum is split by block (0, A, C, D, F, M, 1, 9) over several statements. Only the
            ' counters named here contribute, so the counter of a new register type must be added
            ' to one of these lines or the total comes out short.
            Conta9999 = Conta0000 + Conta0001 + Conta0100 + Conta0110 + Conta0111 + Conta0120 + Conta0140 + Conta0145 + Conta0150 + Conta0190 + Conta0200 + Conta0205 + Conta0206 + Conta0208 + Conta0400 + Conta0450 + Conta0500 + Conta0600 + Conta0990
            Conta9999 = Conta9999 + ContaA001 + ContaA010 + ContaA100 + ContaA110 + ContaA111 + ContaA120 + ContaA170 + ContaA990
            Conta9999 = Conta9999 + ContaC001 + ContaC010 + ContaC100 + ContaC110 + ContaC111 + ContaC120 + ContaC170 + ContaC400 + ContaC405 + ContaC420 + ContaC425 + ContaC460 + ContaC470 + ContaC481 + ContaC485 + ContaC489 + ContaC490 + ContaC491 + ContaC495 + ContaC499 + ContaC609 + ContaC830 + ContaC860 + ContaC870 + ContaC880 + ContaC890 + ContaC990
            Conta9999 = Conta9999 + ContaD001 + ContaD010 + ContaD100 + ContaD101 + ContaD105 + ContaD111 + ContaD200 + ContaD201 + ContaD205 + ContaD209 + ContaD300 + ContaD309 + ContaD350 + ContaD359 + ContaD500 + ContaD501 + ContaD505 + ContaD509 + ContaD600 + ContaD601 + ContaD605 + ContaD609 + ContaD990
            Conta9999 = Conta9999 + ContaF001 + ContaF010 + ContaF100 + ContaF111 + ContaF120 + ContaF129 + ContaF130 + ContaF139 + ContaF150 + ContaF200 + ContaF205 + ContaF210 + ContaF211 + ContaF500 + ContaF509 + ContaF510 + ContaF519 + ContaF525 + ContaF550 + ContaF559 + ContaF560 + ContaF569 + ContaF600 + ContaF700 + ContaF800 + ContaF990
            Conta9999 = Conta9999 + ContaM001 + ContaM100 + ContaM105 + ContaM110 + ContaM200 + ContaM210 + ContaM211 + ContaM220 + ContaM230 + ContaM300 + ContaM350 + ContaM400 + ContaM410 + ContaM500 + ContaM505 + ContaM510 + ContaM600 + ContaM610 + ContaM611 + ContaM620 + ContaM630 + ContaM700 + ContaM800 + ContaM810 + ContaM990
            Conta9999 = Conta9999 + Conta1001 + Conta1010 + Conta1020 + Conta1100 + Conta1101 + Conta1102 + Conta1200 + Conta1210 + Conta1220 + Conta1300 + Conta1500 + Conta1501 + Conta1502 + Conta1600 + Conta1610 + Conta1620 + Conta1700 + Conta1800 + Conta1809 + Conta1900 + Conta1990
            Conta9999 = Conta9999 + Conta9001 + Conta9900 + Conta9990
            ' Conta9999 is numeric and is joined to the text by &, so a total of 57 produces the
            ' line |9999|57|.
            Texto = "|9999|" & Conta9999 & "|"
            Me.GravaArquivo(Arquivo, Texto)
            Return True
        Catch ex As Exception
            ' Nothing is written on this path, and the function ends returning the default False.
            MsgBox("Erro no sistema Função Registro 9001: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region " A001 "
    Public Function Registro_A001(Optional ByVal Movimento As String = "0") As Boolean Implements SPED_PC.Registro_A001
        Try
            ' On an invalid value the warning is shown and the record is neither written nor
            ' counted.
            If Movimento <> "0" And Movimento <> "1" Then
                MsgBox("Erro IND. DE MOVIMENTO BLOCO 0000...!!!" & vbCr & vbCr & _
                "Você deverá informar o campo corretamente.", MsgBoxStyle.Critical, "TalroLio")
                Return False
            End If
            ' Once the check above has passed, the indicator is written exactly as given.
            Texto = "|A001|" : Texto = Texto & Movimento & "|"
            Me.GravaArquivo(Arquivo, Texto)
            ' The counter rises only after GravaArquivo returns without throwing, so the A990
            ' total matches the A001 lines actually written.
            ContaA001 = ContaA001 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro A001: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region " A010 "
    Public Function Registro_A010(Optional ByVal Cnpj As String = "") As Boolean Implements SPED_PC.Registro_A010
        Try

            ' Mid keeps the first 14 characters of LpNumero's result. A shorter result is written
            ' as it is, without padding.
            Texto = "|A010|" : Texto = Texto & Mid(Me.LpNumero(Cnpj), 1, 14) & "|"
            Me.GravaArquivo(Arquivo, Texto)
            ' This is counted after the write so that Registro_A990 can include it in the A block
            ' total.
            ContaA010 = ContaA010 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro A010: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region " A100 "
    Public Function Registro_A100(Optional ByVal Indicador As String = "", Optional ByVal Emitente As String = "0", Optional ByVal CodParticipante As String = "", Optional ByVal Situacao As String = "", Optional ByVal Serie As String = "", Optional ByVal SubSerie As String = "", Optional ByVal Nota As String = "", Optional ByVal ChaveNFSe As String = "", Optional ByVal DtEmissao As String = "", Optional ByVal DtExecucao As String = "", Optional ByVal Total As String = "", Optional ByVal IndPagamento As String = "0", Optional ByVal Desconto As String = "", Optional ByVal BasePIS As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal BaseCOFINS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal RetidoPIS As String = "", Optional ByVal RetidoCOFINS As String = "", Optional ByVal ValorISS As String = "") As Boolean Implements SPED_PC.Registro_A100
        Try
            ' Unlike in C100, every field here is concatenated verbatim, with no truncation or
            ' date and number formatting. Callers must therefore pass values already in file form.
            ' Optional arguments left out become empty fields, apart from Emitente and
            ' IndPagamento, which default to "0".
            Texto = "|A100|" : Texto = Texto & Indicador & "|"
            Texto = Texto & Emitente & "|"
            Texto = Texto & CodParticipante & "|"
            Texto = Texto & Situacao & "|"
            Texto = Texto & Serie & "|"
            Texto = Texto & SubSerie & "|"
            Texto = Texto & Nota & "|"
            Texto = Texto & ChaveNFSe & "|"
            Texto = Texto & DtEmissao & "|"
            Texto = Texto & DtExecucao & "|"
            Texto = Texto & Total & "|"
            Texto = Texto & IndPagamento & "|"
            Texto = Texto & Desconto & "|"
            Texto = Texto & BasePIS & "|"
            Texto = Texto & ValorPIS & "|"
            Texto = Texto & BaseCOFINS & "|"
            Texto = Texto & ValorCOFINS & "|"
            Texto = Texto & RetidoPIS & "|"
            Texto = Texto & RetidoCOFINS & "|"
            Texto = Texto & ValorISS & "|"

            Me.GravaArquivo(Arquivo, Texto)
            ' This feeds both the A990 block total and the 9999 grand total.
            ContaA100 = ContaA100 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro A100: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region " A110 "
    Public Function Registro_A110(Optional ByVal CodInformacao As String = "", Optional ByVal Informacao As String = "") As Boolean Implements SPED_PC.Registro_A110
        Try
            ' Both fields go out unchanged. Nothing is escaped, so a value containing | adds an
            ' extra field to the line.
            Texto = "|A110|" : Texto = Texto & CodInformacao & "|"
            Texto = Texto & Informacao & "|"
            Me.GravaArquivo(Arquivo, Texto)
            ContaA110 = ContaA110 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro A110: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region " A111 "
    Public Function Registro_A111(Optional ByVal Identificacao As String = "", Optional ByVal Processo As String = "") As Boolean Implements SPED_PC.Registro_A111
        Try
            ' The field order in the output follows the parameter order, with Identificacao first
            ' and Processo second.
            Texto = "|A111|" : Texto = Texto & Identificacao & "|"
            Texto = Texto & Processo & "|"
            Me.GravaArquivo(Arquivo, Texto)
            ContaA111 = ContaA111 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro A111: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region " A120 "
    Public Function Registro_A120(Optional ByVal ValorServico As String = "", Optional ByVal BasePIS As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal DataPIS As String = "", Optional ByVal BaseCOFINS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal DataCOFINS As String = "", Optional ByVal Local As String = "1") As Boolean Implements SPED_PC.Registro_A120
        Try
            ' Values are written verbatim. Only Local has a non-empty default ("1"), so it is the
            ' one field that is never blank when omitted.
            Texto = "|A120|" : Texto = Texto & ValorServico & "|"
            Texto = Texto & BasePIS & "|"
            Texto = Texto & ValorPIS & "|"
            Texto = Texto & DataPIS & "|"
            Texto = Texto & BaseCOFINS & "|"
            Texto = Texto & ValorCOFINS & "|"
            Texto = Texto & DataCOFINS & "|"
            Texto = Texto & Local & "|"
            Me.GravaArquivo(Arquivo, Texto)
            ContaA120 = ContaA120 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro A120: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region " A170 "
    Public Function Registro_A170(Optional ByVal Item As String = "", Optional ByVal Codigo As String = "", Optional ByVal Descricao As String = "", Optional ByVal Valor As String = "", Optional ByVal Desconto As String = "", Optional ByVal CodBasePISCOFINS As String = "", Optional ByVal Indicador As String = "", Optional ByVal CstPIS As String = "", Optional ByVal BasePIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal BaseCOFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal CTA As String = "", Optional ByVal CentroCusto As String = "") As Boolean Implements SPED_PC.Registro_A170
        Try
            ' The seventeen fields are appended in parameter order, and that order is the field
            ' order of the line. Reordering parameters or statements shifts every later column.
            Texto = "|A170|" : Texto = Texto & Item & "|"
            Texto = Texto & Codigo & "|"
            Texto = Texto & Descricao & "|"
            Texto = Texto & Valor & "|"
            Texto = Texto & Desconto & "|"
            Texto = Texto & CodBasePISCOFINS & "|"
            Texto = Texto & Indicador & "|"
            Texto = Texto & CstPIS & "|"
            Texto = Texto & BasePIS & "|"
            Texto = Texto & AliquotaPIS & "|"
            Texto = Texto & ValorPIS & "|"
            Texto = Texto & CstCOFINS & "|"
            Texto = Texto & BaseCOFINS & "|"
            Texto = Texto & AliquotaCOFINS & "|"
            Texto = Texto & ValorCOFINS & "|"
            Texto = Texto & CTA & "|"
            Texto = Texto & CentroCusto & "|"

            Me.GravaArquivo(Arquivo, Texto)
            ContaA170 = ContaA170 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro A170: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region " A990 "
    Public Function Registro_A990() As Boolean Implements SPED_PC.Registro_A990
        Try
            Texto = "|A990|"
            ' The counter is raised before the sum so that the A990 line counts itself. With one
            ' A001, one A010 and two A100 lines, the total is 1+1+2+0+0+0+0+1 = 5.
            ContaA990 = ContaA990 + 1
            ' In VB, + binds tighter than &, so the counters are added as numbers first and only
            ' the total is appended to the text.
            Texto = Texto & ContaA001 + ContaA010 + ContaA100 + ContaA110 + ContaA111 + ContaA120 + ContaA170 + ContaA990 & "|"
            Me.GravaArquivo(Arquivo, Texto)
            ' The error path above returns False after the counter may already have been raised,
            ' since the increment comes before the sum and the write.
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro A990: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region " C001 "
    Public Function Registro_C001(Optional ByVal Movimento As String = "0") As Boolean Implements SPED_PC.Registro_C001
        Try
            ' Unlike Registro_A001, this does not validate Movimento, so any string, including an
            ' empty one, is written as given.
            Texto = "|C001|"
            Texto = Texto & Movimento & "|"
            Me.GravaArquivo(Arquivo, Texto)
            ContaC001 = ContaC001 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C001: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region " C010 "
    Public Function Registro_C010(Optional ByVal Cnpj As String = "", Optional ByVal Indicador As String = "") As Boolean Implements SPED_PC.Registro_C010
        Try
            Texto = "|C010|"
            ' The CNPJ is handled the same way as in Registro_A010: LpNumero's result is cut to at
            ' most 14 characters. The second field, Indicador, is written unchanged.
            Texto = Texto & Mid(Me.LpNumero(Cnpj), 1, 14) & "|"
            Texto = Texto & Indicador & "|"
            Me.GravaArquivo(Arquivo, Texto)
            ContaC010 = ContaC010 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C010: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region " C100 "
    Public Function Registro_C100(Optional ByVal Operacao As String = "1", Optional ByVal Emitente As String = "1", Optional ByVal Codigo As String = "", Optional ByVal CodModelo As String = "", Optional ByVal CodSituacao As String = "", Optional ByVal Serie As String = "", Optional ByVal NumeroDocumento As String = "", Optional ByVal NFeChave As String = "", Optional ByVal DtEmissao As String = "", Optional ByVal DtEntradaSaida As String = "", Optional ByVal ValorTotal As String = "", Optional ByVal Pagamento As String = "0", Optional ByVal Desconto As String = "", Optional ByVal Abatimento As String = "", Optional ByVal TotalProduto As String = "", Optional ByVal IndicadorFrete As String = "0", Optional ByVal ValorFrete As String = "", Optional ByVal ValorSeguro As String = "", Optional ByVal OutrasDespesas As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal BaseICMSST As String = "", Optional ByVal ValorICMSST As String = "", Optional ByVal ValorIPI As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal ValorPISST As String = "", Optional ByVal ValorCOFINSST As String = "") As Boolean Implements SPED_PC.Registro_C100
        Try
            ' These three checks only warn. Execution continues, and the invalid value is still
            ' written below, cut to its first character by Mid.
            If Operacao <> "0" And Operacao <> "1" Then
                MsgBox("Erro IND. TIPO DE OPERAÇÃO BLOCO C100...!!!" & vbCr & vbCr & _
                "Você deverá informar o campo corretamente.", MsgBoxStyle.Critical, "TalroLio")
            End If
            If Emitente <> "0" And Emitente <> "1" Then
                MsgBox("Erro IND. TIPO DE EMITENTE BLOCO C100...!!!" & vbCr & vbCr & _
                "Você deverá informar o campo corretamente.", MsgBoxStyle.Critical, "TalroLio")
            End If
            If IndicadorFrete <> "0" And IndicadorFrete <> "1" And IndicadorFrete <> "2" And IndicadorFrete <> "9" Then
                MsgBox("Erro IND. DE FRETE BLOCO C100...!!!" & vbCr & vbCr & _
                "Você deverá informar o campo corretamente.", MsgBoxStyle.Critical, "TalroLio")
            End If

            ' The whole line is built before anything is written. A failed conversion in any field
            ' therefore jumps to Catch with neither the file nor ContaC100 touched.
            Texto = "|C100|"
            Texto = Texto & Mid(Operacao, 1, 1) & "|"
            Texto = Texto & Mid(Emitente, 1, 1) & "|"
            ' Each Mid keeps at most the given number of leading characters. For example, Serie
            ' "0012" becomes "001", while shorter values pass through unchanged.
            Texto = Texto & Mid(Codigo, 1, 60) & "|"
            Texto = Texto & Mid(CodModelo, 1, 2) & "|"
            Texto = Texto & Mid(CodSituacao, 1, 2) & "|"
            Texto = Texto & Mid(Serie, 1, 3) & "|"
            ' Only LpNumero's result is limited to 9 characters, not the raw argument.
            Texto = Texto & Mid(Me.LpNumero(NumeroDocumento), 1, 9) & "|"
            Texto = Texto & Mid(NFeChave, 1, 44) & "|"
            ' CDate throws on an empty or unparsable string, including the default "". This makes
            ' DtEmissao and DtEntradaSaida required in practice. The ddMMyyyy pattern always
            ' yields eight digits, with day first, then month, then year.
            Texto = Texto & Format(CDate(DtEmissao), "ddMMyyyy") & "|"
            Texto = Texto & Format(CDate(DtEntradaSaida), "ddMMyyyy") & "|"
            ' CDbl also throws on the default "", so every value field from here on must be
            ' supplied, even when it is zero. Format with "0.00" rounds to two decimals using the
            ' current culture's separator, so "10" becomes 10,00 or 10.00 depending on the
            ' culture.
            Texto = Texto & Format(CDbl(ValorTotal), "0.00") & "|"
            ' Pagamento and the other indicators are cut to one character, so a value such as "01"
            ' is written as "0".
            Texto = Texto & Mid(Pagamento, 1, 1) & "|"
            Texto = Texto & Format(CDbl(Desconto), "0.00") & "|"
            Texto = Texto & Format(CDbl(Abatimento), "0.00") & "|"
            Texto = Texto & Format(CDbl(TotalProduto), "0.00") & "|"
            Texto = Texto & Mid(IndicadorFrete, 1, 1) & "|"
            Texto = Texto & Format(CDbl(ValorFrete), "0.00") & "|"
            Texto = Texto & Format(CDbl(ValorSeguro), "0.00") & "|"
            Texto = Texto & Format(CDbl(OutrasDespesas), "0.00") & "|"
            Texto = Texto & Format(CDbl(BaseICMS), "0.00") & "|"
            Texto = Texto & Format(CDbl(ValorICMS), "0.00") & "|"
            Texto = Texto & Format(CDbl(BaseICMSST), "0.00") & "|"
            Texto = Texto & Format(CDbl(ValorICMSST), "0.00") & "|"
            Texto = Texto & Format(CDbl(ValorIPI), "0.00") & "|"
            Texto = Texto & Format(CDbl(ValorPIS), "0.00") & "|"
            Texto = Texto & Format(CDbl(ValorCOFINS), "0.00") & "|"
            Texto = Texto & Format(CDbl(ValorPISST), "0.00") & "|"
            Texto = Texto & Format(CDbl(ValorCOFINSST), "0.00") & "|"
            Me.GravaArquivo(Arquivo, Texto)
            ' The count rises only after the full line was formatted and written.
            ContaC100 = ContaC100 + 1
            Return True
        Catch ex As Exception
            ' Reached on conversion errors from CDate or CDbl as well as on write errors. The
            ' function then returns False.
            MsgBox("Erro no sistema Função Registro C100: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region " C110 "
    Public Function Registro_C110(Optional ByVal CodInformacao As String = "", Optional ByVal Informacao As String = "") As Boolean Implements SPED_PC.Registro_C110
        Try

            ' The two fields are written unchanged, with no truncation.
            Texto = "|C110|" : Texto = Texto & CodInformacao & "|"
            Texto = Texto & Informacao & "|"
            Me.GravaArquivo(Arquivo, Texto)
            ' This counter is part of the C block total summed in Registro_9999.
            ContaC110 = ContaC110 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C110: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region " C111 "
    Public Function Registro_C111(Optional ByVal Processo As String = "", Optional ByVal Origem As String = "1") As Boolean Implements SPED_PC.Registro_C111
        Try
            ' Origem defaults to "1" and is not validated, so any value given reaches the file as
            ' is.
            Texto = "|C111|" : Texto = Texto & Processo & "|"
            Texto = Texto & Origem & "|"
            Me.GravaArquivo(Arquivo, Texto)
            ContaC111 = ContaC111 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C111: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region " C120 "
    Public Function Registro_C120(Optional ByVal DocumentoImportacao As String = "", Optional ByVal NumeroDocumentoImportacao As String = "", Optional ByVal PISImportacao As String = "", Optional ByVal COFINSImportacao As String = "", Optional ByVal NumACDRAW As String = "") As Boolean Implements SPED_PC.Registro_C120
        Try

            ' The five import fields are appended verbatim in parameter order. Unlike C100, the
            ' PIS and COFINS amounts are not converted, so they must already be formatted.
            Texto = "|C120|" : Texto = Texto & DocumentoImportacao & "|"
            Texto = Texto & NumeroDocumentoImportacao & "|"
            Texto = Texto & PISImportacao & "|"
            Texto = Texto & COFINSImportacao & "|"
            Texto = Texto & NumACDRAW & "|"
            Me.GravaArquivo(Arquivo, Texto)
            ' As in every register here, the increment happens only after a successful write,
            ' which keeps the 9999 total in step with the lines in the file.
            ContaC120 = ContaC120 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C120: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region
End Class
