' Writes C-block fiscal records as pipe-delimited text lines, one line per call. A Registro_ call
' resets the shared Texto buffer to the record code, appends its arguments in parameter order with
' a pipe after each, and passes the line with the shared Arquivo target to GravaArquivo. It then
' adds one to that record's own Conta counter. Most fields are copied unchanged; C400 shortens
' text and routes the cash register through LpNumero, while C405, C410 and C420 parse and reformat
' dates and amounts first. Any exception is shown in a critical message box and the call yields
' False, and because calls share Texto they must not run at the same time.
Partial Public Class Alsalia_SPED_FI
    Inherits Alsalia_Funcao
    Implements SPED_FI

    ''' <summary>
    ''' Builds a C321 line with nine fields after the code. Every omitted optional argument is an
    ''' empty string that still gets its closing pipe, so a call with only CodProduto "P1" writes
    ''' |C321|P1|||||||||.
    ''' </summary>
    Public Function Registro_C321(Optional ByVal CodProduto As String = "", Optional ByVal Qde As String = "", Optional ByVal Unidade As String = "", Optional ByVal Valor As String = "", Optional ByVal Desconto As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "") As Boolean Implements SPED_FI.Registro_C321
        ' The build and the write sit in one Try. If GravaArquivo fails, both the counter update
        ' and Return True are skipped, and the function ends without a Return, so it yields False,
        ' the Boolean default.
        Try
            'Registro C321
            Texto = "|C321|"
            ' Values are appended exactly as passed, with no trimming, padding or escaping. A pipe
            ' inside a value would split it into two fields and shift every later column.
            Texto = Texto & CodProduto & "|"
            Texto = Texto & Qde & "|"
            Texto = Texto & Unidade & "|"
            Texto = Texto & Valor & "|"
            Texto = Texto & Desconto & "|"
            Texto = Texto & BaseICMS & "|"
            Texto = Texto & ValorICMS & "|"
            Texto = Texto & ValorPIS & "|"
            ' The last field also gets a pipe, so every line both starts and ends with the
            ' delimiter.
            Texto = Texto & ValorCOFINS & "|"
            ' The line is handed to GravaArquivo only after every field has been appended, so a
            ' partly built record is never passed on.
            GravaArquivo(Arquivo, Texto)
            ' The counter moves only after GravaArquivo returns without throwing, so it counts
            ' lines handed over rather than attempted calls.
            ContaC321 = ContaC321 + 1
            Return True
        Catch ex As Exception
            ' Inside a Catch block, Err.Number and Err.Description describe the caught exception.
            ' The box is modal and nothing is rethrown, so the caller learns of the failure only
            ' from the False result.
            MsgBox("Erro no sistema Função Registro C321: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes eleven fields after the code. None of the totals is parsed, so an empty or
    ''' non-numeric TotalDocumento is written as given and cannot raise an error here.
    ''' </summary>
    Public Function Registro_C350(Optional ByVal Serie As String = "", Optional ByVal SubSerie As String = "", Optional ByVal Numero As String = "", Optional ByVal DtEmissao As String = "", Optional ByVal CnpjCpf As String = "", Optional ByVal TotalMercadoria As String = "", Optional ByVal TotalDocumento As String = "", Optional ByVal TotalDesconto As String = "", Optional ByVal TotalPIS As String = "", Optional ByVal TotalCOFINS As String = "", Optional ByVal CodConta As String = "") As Boolean Implements SPED_FI.Registro_C350
        Try
            'Registro C350
            Texto = "|C350|"
            Texto = Texto & Serie & "|"
            Texto = Texto & SubSerie & "|"
            Texto = Texto & Numero & "|"
            Texto = Texto & DtEmissao & "|"
            Texto = Texto & CnpjCpf & "|"
            Texto = Texto & TotalMercadoria & "|"
            Texto = Texto & TotalDocumento & "|"
            Texto = Texto & TotalDesconto & "|"
            Texto = Texto & TotalPIS & "|"
            Texto = Texto & TotalCOFINS & "|"
            ' CodConta closes the line, after the PIS and COFINS totals.
            Texto = Texto & CodConta & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC350 = ContaC350 + 1
            Return True
        Catch ex As Exception
            ' The record code in the message tells the user which of the near-identical functions
            ' failed.
            MsgBox("Erro no sistema Função Registro C350: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes six fields, with Item first and the product code second, unlike C321 and C425, which
    ''' start with CodProduto.
    ''' </summary>
    Public Function Registro_C370(Optional ByVal Item As String = "", Optional ByVal CodProduto As String = "", Optional ByVal Qde As String = "", Optional ByVal Unidade As String = "", Optional ByVal Valor As String = "", Optional ByVal Desconto As String = "") As Boolean Implements SPED_FI.Registro_C370
        Try
            ' Assigning the record code, rather than appending to it, discards whatever the
            ' previous call left in the shared Texto buffer.
            Texto = "|C370|"
            Texto = Texto & Item & "|"
            Texto = Texto & CodProduto & "|"
            Texto = Texto & Qde & "|"
            Texto = Texto & Unidade & "|"
            Texto = Texto & Valor & "|"
            Texto = Texto & Desconto & "|"
            GravaArquivo(Arquivo, Texto)
            ' ContaC370 is separate from the counters of the other records, so each record type
            ' keeps its own tally.
            ContaC370 = ContaC370 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C370: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes eight fields. C590 and C790 use the same layout, C490 leaves out ReduzICMS, and C690
    ''' adds BaseST and ValorST before Observacao.
    ''' </summary>
    Public Function Registro_C390(Optional ByVal CstICMS As String = "", Optional ByVal CFOP As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal Operacao As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal ReduzICMS As String = "", Optional ByVal Observacao As String = "") As Boolean Implements SPED_FI.Registro_C390
        Try
            'Registro C390
            Texto = "|C390|"
            Texto = Texto & CstICMS & "|"
            Texto = Texto & CFOP & "|"
            Texto = Texto & AliquotaICMS & "|"
            Texto = Texto & Operacao & "|"
            Texto = Texto & BaseICMS & "|"
            Texto = Texto & ValorICMS & "|"
            Texto = Texto & ReduzICMS & "|"
            ' Observacao is free text copied as given, so it is the field most likely to carry a
            ' stray pipe.
            Texto = Texto & Observacao & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC390 = ContaC390 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C390: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Shortens text before writing: the code is capped at two characters, and the model and series
    ''' at twenty each.
    ''' </summary>
    Public Function Registro_C400(Optional ByVal Codigo As String = "", Optional ByVal Modelo As String = "", Optional ByVal Serie As String = "", Optional ByVal Caixa As String = "") As Boolean Implements SPED_FI.Registro_C400
        Try
            Texto = "|C400|"
            ' Mid starting at position 1 keeps the first two characters, or the whole string when
            ' it is shorter. So "ABC" becomes "AB" and "7" stays "7"; Mid never pads.
            Texto = Texto & Mid(Codigo, 1, 2) & "|"
            ' Modelo is cut the same way at twenty characters, and a shorter model passes through
            ' whole.
            Texto = Texto & Mid(Modelo, 1, 20) & "|"
            ' Serie gets the same twenty-character limit as Modelo.
            Texto = Texto & Mid(Serie, 1, 20) & "|"
            ' Caixa is not truncated; it goes through LpNumero, the same helper C405 applies to
            ' its counters.
            Texto = Texto & LpNumero(Caixa) & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC400 = ContaC400 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C400: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Parses its inputs, so the empty defaults are unusable. CDate("") and CDbl("") throw, the
    ''' Catch shows the message, and the call returns False without writing or counting.
    ''' </summary>
    Public Function Registro_C405(Optional ByVal DtMovimento As String = "", Optional ByVal CRO As String = "", Optional ByVal CRZ As String = "", Optional ByVal CooFim As String = "", Optional ByVal GdeTotal As String = "", Optional ByVal VendaBruta As String = "") As Boolean Implements SPED_FI.Registro_C405
        Try
            Texto = "|C405|"
            ' CDate reads DtMovimento by the current culture's date rules. The format then writes
            ' a two-digit day, a two-digit month and a four-digit year with no separators, eight
            ' digits in all.
            Texto = Texto & Format(CDate(DtMovimento), "ddMMyyyy") & "|"
            ' CRO, CRZ and CooFim each pass through LpNumero before being written, in that order.
            Texto = Texto & LpNumero(CRO) & "|"
            Texto = Texto & LpNumero(CRZ) & "|"
            Texto = Texto & LpNumero(CooFim) & "|"
            ' CDbl also follows the current culture. The 0.00 format always writes two decimals
            ' and no grouping, so 1234.5 becomes 1234.50 and 7 becomes 7.00, using the culture's
            ' decimal separator.
            Texto = Texto & Format(CDbl(GdeTotal), "0.00") & "|"
            ' VendaBruta gets the same parsing and two-decimal formatting as GdeTotal.
            Texto = Texto & Format(CDbl(VendaBruta), "0.00") & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC405 = ContaC405 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C405: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Both amounts are required numbers. An empty or non-numeric value makes CDbl throw, so no
    ''' line is written and ContaC410 stays as it was.
    ''' </summary>
    Public Function Registro_C410(Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "") As Boolean Implements SPED_FI.Registro_C410
        Try
            Texto = "|C410|"
            ' A value of 0.1 is written as 0.10, and a whole number such as 3 as 3.00.
            Texto = Texto & Format(CDbl(ValorPIS), "0.00") & "|"
            Texto = Texto & Format(CDbl(ValorCOFINS), "0.00") & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC410 = ContaC410 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C410: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Mixes the two styles: the first two values are parsed and rounded to two decimals, while
    ''' Numero and Descricao are copied unchanged.
    ''' </summary>
    Public Function Registro_C420(Optional ByVal Totalizador As String = "", Optional ByVal Acumulado As String = "", Optional ByVal Numero As String = "", Optional ByVal Descricao As String = "") As Boolean Implements SPED_FI.Registro_C420
        Try
            Texto = "|C420|"
            ' Formatting rounds to two places, so a Totalizador of 99.999 is written as 100.00.
            Texto = Texto & Format(CDbl(Totalizador), "0.00") & "|"
            Texto = Texto & Format(CDbl(Acumulado), "0.00") & "|"
            ' Numero is not parsed, so leading zeros or letters in it reach the file untouched.
            Texto = Texto & Numero & "|"
            Texto = Texto & Descricao & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC420 = ContaC420 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C420: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes six fields without parsing any of them, so a quantity such as "1,5" or "1.5" reaches
    ''' the file exactly as the caller formatted it.
    ''' </summary>
    Public Function Registro_C425(Optional ByVal CodProduto As String = "", Optional ByVal Qde As String = "", Optional ByVal Unidade As String = "", Optional ByVal Valor As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "") As Boolean Implements SPED_FI.Registro_C425
        Try
            Texto = "|C425|"
            Texto = Texto & CodProduto & "|"
            Texto = Texto & Qde & "|"
            Texto = Texto & Unidade & "|"
            Texto = Texto & Valor & "|"
            Texto = Texto & ValorPIS & "|"
            Texto = Texto & ValorCOFINS & "|"
            GravaArquivo(Arquivo, Texto)
            ' The counter update follows the write here too, so a failed write leaves ContaC425
            ' unchanged.
            ContaC425 = ContaC425 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C425: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes nine fields unchanged. DtEmissao is not reformatted the way C405 reformats its date,
    ''' so it must arrive already in the layout the file expects.
    ''' </summary>
    Public Function Registro_C460(Optional ByVal Modelo As String = "", Optional ByVal Situacao As String = "", Optional ByVal Coo As String = "", Optional ByVal DtEmissao As String = "", Optional ByVal Valor As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal CnpjCpf As String = "", Optional ByVal Nome As String = "") As Boolean Implements SPED_FI.Registro_C460
        Try
            'Registro C460
            Texto = "|C460|"
            Texto = Texto & Modelo & "|"
            Texto = Texto & Situacao & "|"
            Texto = Texto & Coo & "|"
            Texto = Texto & DtEmissao & "|"
            Texto = Texto & Valor & "|"
            Texto = Texto & ValorPIS & "|"
            Texto = Texto & ValorCOFINS & "|"
            Texto = Texto & CnpjCpf & "|"
            ' Nome is the last field, directly after CnpjCpf, and may be left empty by omitting
            ' it.
            Texto = Texto & Nome & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC460 = ContaC460 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C460: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes ten fields unchanged, with QdeCancelamento placed between Qde and Unidade.
    ''' </summary>
    Public Function Registro_C470(Optional ByVal CodProduto As String = "", Optional ByVal Qde As String = "", Optional ByVal QdeCancelamento As String = "", Optional ByVal Unidade As String = "", Optional ByVal Valor As String = "", Optional ByVal CstICMS As String = "", Optional ByVal CFOP As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "") As Boolean Implements SPED_FI.Registro_C470
        Try
            'Registro C470
            Texto = "|C470|"
            Texto = Texto & CodProduto & "|"
            Texto = Texto & Qde & "|"
            Texto = Texto & QdeCancelamento & "|"
            Texto = Texto & Unidade & "|"
            Texto = Texto & Valor & "|"
            Texto = Texto & CstICMS & "|"
            Texto = Texto & CFOP & "|"
            Texto = Texto & AliquotaICMS & "|"
            Texto = Texto & ValorPIS & "|"
            Texto = Texto & ValorCOFINS & "|"
            ' As elsewhere, only a write that completes leads to the count and the True result.
            GravaArquivo(Arquivo, Texto)
            ContaC470 = ContaC470 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C470: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes seven fields: the C390 layout without ReduzICMS.
    ''' </summary>
    Public Function Registro_C490(Optional ByVal CstICMS As String = "", Optional ByVal CFOP As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal Operacao As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal Observacao As String = "") As Boolean Implements SPED_FI.Registro_C490
        Try
            'Registro C490
            Texto = "|C490|"
            Texto = Texto & CstICMS & "|"
            Texto = Texto & CFOP & "|"
            Texto = Texto & AliquotaICMS & "|"
            Texto = Texto & Operacao & "|"
            Texto = Texto & BaseICMS & "|"
            Texto = Texto & ValorICMS & "|"
            Texto = Texto & Observacao & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC490 = ContaC490 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C490: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes fourteen fields, starting with AliquotaICMS rather than the product code. Only C600
    ''' and C610 write more.
    ''' </summary>
    Public Function Registro_C495(Optional ByVal AliquotaICMS As String = "", Optional ByVal CodProduto As String = "", Optional ByVal Qde As String = "", Optional ByVal QdeCancelada As String = "", Optional ByVal Unidade As String = "", Optional ByVal Valor As String = "", Optional ByVal Desconto As String = "", Optional ByVal Cancelamento As String = "", Optional ByVal Acrescimo As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal ValorIsenta As String = "", Optional ByVal ValorNTributada As String = "", Optional ByVal ValorST As String = "") As Boolean Implements SPED_FI.Registro_C495
        Try
            'Registro C495
            Texto = "|C495|"
            Texto = Texto & AliquotaICMS & "|"
            Texto = Texto & CodProduto & "|"
            Texto = Texto & Qde & "|"
            Texto = Texto & QdeCancelada & "|"
            Texto = Texto & Unidade & "|"
            Texto = Texto & Valor & "|"
            Texto = Texto & Desconto & "|"
            Texto = Texto & Cancelamento & "|"
            Texto = Texto & Acrescimo & "|"
            Texto = Texto & BaseICMS & "|"
            Texto = Texto & ValorICMS & "|"
            Texto = Texto & ValorIsenta & "|"
            Texto = Texto & ValorNTributada & "|"
            Texto = Texto & ValorST & "|"
            ' The line is written only once all fourteen values have been appended.
            GravaArquivo(Arquivo, Texto)
            ContaC495 = ContaC495 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C495: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Registro_C500(Optional ByVal Operacao As String = "", Optional ByVal Emitente As String = "", Optional ByVal Participante As String = "", Optional ByVal Modelo As String = "", Optional ByVal Situacao As String = "", Optional ByVal Serie As String = "", Optional ByVal SubSerie As String = "", Optional ByVal Classe As String = "", Optional ByVal Documento As String = "", Optional ByVal DtEmissao As String = "", Optional ByVal DtSaida As String = "", Optional ByVal Total As String = "", Optional ByVal Desconto As String = "", Optional ByVal Fornecido As String = "", Optional ByVal Servico As String = "", Optional ByVal Terceiro As String = "", Optional ByVal Despesa As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal BaseST As String = "", Optional ByVal ValorST As String = "", Optional ByVal Informacao As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal Ligacao As String = "", Optional ByVal Tensao As String = "") As Boolean Implements SPED_FI.Registro_C500

    End Function

    Public Function Registro_C510(Optional ByVal Item As String = "", Optional ByVal CodProduto As String = "", Optional ByVal Classe As String = "", Optional ByVal Qde As String = "", Optional ByVal Unidade As String = "", Optional ByVal Valor As String = "", Optional ByVal Desconto As String = "", Optional ByVal CstICMS As String = "", Optional ByVal Cfop As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal CreditoICMS As String = "", Optional ByVal BaseST As String = "", Optional ByVal AliquotaST As String = "", Optional ByVal ValorST As String = "", Optional ByVal Receita As String = "", Optional ByVal Participante As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal CodConta As String = "") As Boolean Implements SPED_FI.Registro_C510

    End Function


    ''' <summary>
    ''' Uses the same eight-field layout and code path as C390 and C790; only the record code, the
    ''' counter and the message text differ.
    ''' </summary>
    Public Function Registro_C590(Optional ByVal CstICMS As String = "", Optional ByVal CFOP As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal Operacao As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal ReduzICMS As String = "", Optional ByVal Observacao As String = "") As Boolean Implements SPED_FI.Registro_C590
        Try
            'Registro C590
            Texto = "|C590|"
            Texto = Texto & CstICMS & "|"
            Texto = Texto & CFOP & "|"
            Texto = Texto & AliquotaICMS & "|"
            Texto = Texto & Operacao & "|"
            Texto = Texto & BaseICMS & "|"
            Texto = Texto & ValorICMS & "|"
            Texto = Texto & ReduzICMS & "|"
            Texto = Texto & Observacao & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC590 = ContaC590 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C590: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes twenty fields unchanged, the most any function here writes. The output order matches
    ''' the parameter order, so passing arguments in the wrong position silently swaps columns.
    ''' </summary>
    Public Function Registro_C600(Optional ByVal Modelo As String = "", Optional ByVal Municipio As String = "", Optional ByVal Serie As String = "", Optional ByVal SubSerie As String = "", Optional ByVal Classe As String = "", Optional ByVal Consolidado As String = "", Optional ByVal Cancelado As String = "", Optional ByVal DtConsolidado As String = "", Optional ByVal Total As String = "", Optional ByVal Desconto As String = "", Optional ByVal Consumo As String = "", Optional ByVal Acumulado As String = "", Optional ByVal Terceiro As String = "", Optional ByVal Despesa As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal BaseST As String = "", Optional ByVal ValorST As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "") As Boolean Implements SPED_FI.Registro_C600
        Try
            'Registro C600
            Texto = "|C600|"
            Texto = Texto & Modelo & "|"
            Texto = Texto & Municipio & "|"
            Texto = Texto & Serie & "|"
            Texto = Texto & SubSerie & "|"
            Texto = Texto & Classe & "|"
            Texto = Texto & Consolidado & "|"
            Texto = Texto & Cancelado & "|"
            Texto = Texto & DtConsolidado & "|"
            ' Total and the amounts that follow are strings copied as given, with no rounding or
            ' separator conversion.
            Texto = Texto & Total & "|"
            Texto = Texto & Desconto & "|"
            Texto = Texto & Consumo & "|"
            Texto = Texto & Acumulado & "|"
            Texto = Texto & Terceiro & "|"
            Texto = Texto & Despesa & "|"
            Texto = Texto & BaseICMS & "|"
            Texto = Texto & ValorICMS & "|"
            Texto = Texto & BaseST & "|"
            Texto = Texto & ValorST & "|"
            Texto = Texto & ValorPIS & "|"
            Texto = Texto & ValorCOFINS & "|"
            GravaArquivo(Arquivo, Texto)
            ' ContaC600 is updated only after the full twenty-field line has been written.
            ContaC600 = ContaC600 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C600: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes a single field. A Documento of "123" yields |C601|123|, and the default empty string
    ''' yields |C601||.
    ''' </summary>
    Public Function Registro_C601(Optional ByVal Documento As String = "") As Boolean Implements SPED_FI.Registro_C601
        Try
            'Registro C601
            Texto = "|C601|"
            Texto = Texto & Documento & "|"
            GravaArquivo(Arquivo, Texto)
            ' ContaC601 counts written C601 lines whether or not Documento was empty.
            ContaC601 = ContaC601 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C601: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes sixteen fields unchanged, with Classe first and CodConta last.
    ''' </summary>
    Public Function Registro_C610(Optional ByVal Classe As String = "", Optional ByVal CodProduto As String = "", Optional ByVal Qde As String = "", Optional ByVal Unidade As String = "", Optional ByVal Valor As String = "", Optional ByVal Desconto As String = "", Optional ByVal CstICMS As String = "", Optional ByVal Cfop As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal BaseST As String = "", Optional ByVal ValorST As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal CodConta As String = "") As Boolean Implements SPED_FI.Registro_C610
        Try
            ' Texto is reset here just like in the records that carry the code comment.
            Texto = "|C610|"
            Texto = Texto & Classe & "|"
            Texto = Texto & CodProduto & "|"
            Texto = Texto & Qde & "|"
            Texto = Texto & Unidade & "|"
            Texto = Texto & Valor & "|"
            Texto = Texto & Desconto & "|"
            Texto = Texto & CstICMS & "|"
            Texto = Texto & Cfop & "|"
            Texto = Texto & AliquotaICMS & "|"
            Texto = Texto & BaseICMS & "|"
            Texto = Texto & ValorICMS & "|"
            Texto = Texto & BaseST & "|"
            Texto = Texto & ValorST & "|"
            Texto = Texto & ValorPIS & "|"
            Texto = Texto & ValorCOFINS & "|"
            Texto = Texto & CodConta & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC610 = ContaC610 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C610: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes ten fields: the C390 layout with BaseST and ValorST inserted between ReduzICMS and
    ''' Observacao.
    ''' </summary>
    Public Function Registro_C690(Optional ByVal CstICMS As String = "", Optional ByVal CFOP As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal Operacao As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal ReduzICMS As String = "", Optional ByVal BaseST As String = "", Optional ByVal ValorST As String = "", Optional ByVal Observacao As String = "") As Boolean Implements SPED_FI.Registro_C690
        Try
            'Registro C690
            Texto = "|C690|"
            Texto = Texto & CstICMS & "|"
            Texto = Texto & CFOP & "|"
            Texto = Texto & AliquotaICMS & "|"
            Texto = Texto & Operacao & "|"
            Texto = Texto & BaseICMS & "|"
            Texto = Texto & ValorICMS & "|"
            Texto = Texto & ReduzICMS & "|"
            Texto = Texto & BaseST & "|"
            Texto = Texto & ValorST & "|"
            Texto = Texto & Observacao & "|"
            GravaArquivo(Arquivo, Texto)
            ' ContaC690 changes only after a write that completes.
            ContaC690 = ContaC690 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C690: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function


    Public Function Registro_C700(Optional ByVal Modelo As String = "", Optional ByVal Serie As String = "", Optional ByVal Inicio As String = "", Optional ByVal Fim As String = "", Optional ByVal DtInicio As String = "", Optional ByVal DtFim As String = "", Optional ByVal Mestre As String = "", Optional ByVal Chave As String = "") As Boolean Implements SPED_FI.Registro_C700

    End Function


    ''' <summary>
    ''' Uses the same layout as C390 and C590; apart from the record code, only ContaC790 and the
    ''' message text differ.
    ''' </summary>
    Public Function Registro_C790(Optional ByVal CstICMS As String = "", Optional ByVal CFOP As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal Operacao As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal ReduzICMS As String = "", Optional ByVal Observacao As String = "") As Boolean Implements SPED_FI.Registro_C790
        Try
            'Registro C790
            Texto = "|C790|"
            Texto = Texto & CstICMS & "|"
            Texto = Texto & CFOP & "|"
            Texto = Texto & AliquotaICMS & "|"
            Texto = Texto & Operacao & "|"
            Texto = Texto & BaseICMS & "|"
            Texto = Texto & ValorICMS & "|"
            Texto = Texto & ReduzICMS & "|"
            Texto = Texto & Observacao & "|"
            GravaArquivo(Arquivo, Texto)
            ' As in every record here, the counter is updated after the write and before True is
            ' returned.
            ContaC790 = ContaC790 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C790: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

End Class
