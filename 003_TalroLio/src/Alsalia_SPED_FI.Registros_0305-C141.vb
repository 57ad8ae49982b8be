Partial Public Class Alsalia_SPED_FI
    Inherits Alsalia_Funcao
    Implements SPED_FI


#Region "REGISTROS"


    ''' <summary>
    ''' Each RegistroXXXX method builds one pipe-delimited line in the shared Texto field, passes it
    ''' to GravaArquivo and then increments that record's counter. Any exception is shown in a
    ''' message box and then swallowed, so the caller carries on and the line is left uncounted.
    ''' </summary>
    Public Function Registro_0305(Optional ByVal CodCusto As String = "", Optional ByVal Descricao As String = "", Optional ByVal Vida As String = "") As Boolean Implements SPED_FI.Registro_0305

        '0305 OBSERVAÇÃO LANÇAMENTO FISCAL: CRÉDITO DE ICMS
        '    1 REG Texto - "0305" OK
        '        2 CODidentificador Texto 3 - - "COÇADO"
        '3 COD_OBS Alfanumérico TAM até 6 - N COÇADO
        '4 TXT Alfanumérico - - N COÇADO

        Try

            ' Texto is assigned here rather than appended because every record builder reuses the
            ' field, and it still holds the previous line.
            Texto = "|0305|"
            Texto = Texto & CodCusto & "|"
            Texto = Texto & Descricao & "|"
            Texto = Texto & Vida & "|"
            ' The write comes before the counter increment, so a write that throws leaves
            ' Conta0305 unchanged and the 0990 total still matches the lines on disk.
            GravaArquivo(Arquivo, Texto)
            Conta0305 += 1


        Catch ex As Exception
            ' Inside a Catch, Visual Basic fills Err from the caught exception, so Err.Number and
            ' Err.Description describe ex.
            MsgBox("Erro no sistema Função Registro 0305: " + CStr(Err.Number) + " - " + Err.Description, vbCritical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Writes code then description, and nothing else. The CST column listed below is not emitted.
    ''' </summary>
    Public Function Registro_0400(Optional ByVal CodNatureza As String = "", Optional ByVal Natureza As String = "") As Boolean Implements SPED_FI.Registro_0400

        '0400 TABELA DE NATUREZA DA OPERAÇÃO/PRESTAÇÃO)
        '    1 REG Texto - "0400" OK
        '        2 COD_NAT Texto - - "S00000000000000000000039"
        '3 DESCR_NAT  T - - "VENDA DE MERCADORIA ADQUIRIDA OU RECEBIDA DE TERCEIROS"
        '4 CST Tipo de Operação T 2 - N O

        Try

            Texto = "|0400|"
            Texto = Texto & CodNatureza & "|"
            Texto = Texto & Natureza & "|"
            GravaArquivo(Arquivo, Texto)
            Conta0400 += 1


        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 0400: " + CStr(Err.Number) + " - " + Err.Description, vbCritical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' The 6-character limit on COD_INF is not enforced here, so the caller must respect it.
    ''' </summary>
    Public Function Registro_0450(Optional ByVal CodInformacao As String = "", Optional ByVal Informacao As String = "") As Boolean Implements SPED_FI.Registro_0450

        '0450 TABELA DE INFORMAÇÃO COMPLEMENTAR DO PARTICIPANTE - CÓDIGO DE INFORMAÇÃO COMPLEMENTAR NO DOCUMENTO FISCAL
        '    1 REG Texto - "0450" OK
        '        2 COD_INF Alfanumérico TAM até 6 - N O
        '3 TXT  Alfanumérico 254 - N O

        Try

            Texto = "|0450|"
            Texto = Texto & CodInformacao & "|"
            Texto = Texto & Informacao & "|"
            GravaArquivo(Arquivo, Texto)
            Conta0450 += 1


        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 0450: " + CStr(Err.Number) + " - " + Err.Description, vbCritical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Like 0450, the code is written untruncated and the caller keeps it within 6 characters.
    ''' </summary>
    Public Function Registro_0460(Optional ByVal CodObservacao As String = "", Optional ByVal Observacao As String = "") As Boolean Implements SPED_FI.Registro_0460

        '0460 TABELA DE OBSERVAÇÕES DO LANÇAMENTO FISCAL
        '    1 REG Texto - "0460" OK
        '        2 COD_OBS Alfanumérico TAM até 6 - N O
        '3 TXT  Alfanumérico - - N O

        Try

            Texto = "|0460|"
            Texto = Texto & CodObservacao & "|"
            Texto = Texto & Observacao & "|"
            GravaArquivo(Arquivo, Texto)
            Conta0460 += 1


        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 0460: " + CStr(Err.Number) + " - " + Err.Description, vbCritical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Fields are written exactly as passed, and DtInclusao is not reformatted. It must already be
    ''' the 8-digit date text, unlike C100, which converts its dates itself.
    ''' </summary>
    Public Function Registro_0500(Optional ByVal DtInclusao As String = "", Optional ByVal CodNatureza As String = "", Optional ByVal Indicador As String = "", Optional ByVal Nivel As String = "", Optional ByVal CodConta As String = "", Optional ByVal Conta As String = "") As Boolean Implements SPED_FI.Registro_0500

        '0500 PLANO DE CONTAS CONTÁBEIS
        '    1 REG Texto - "0500" OK
        '        2 DT_ALT Data 8 - N O
        '3 COD_NAT_CC Tipo de conta 3 - N N
        '4 IND_CTA Alfanumérico 1 - N O
        '5 NÍVEL Numérico 1 - N N
        '6 COD_CTA Alfanumérico TAM até 60 - N O
        '7 NOME_CTA

        Try

            Texto = "|0500|"
            Texto = Texto & DtInclusao & "|"
            Texto = Texto & CodNatureza & "|"
            Texto = Texto & Indicador & "|"
            Texto = Texto & Nivel & "|"
            Texto = Texto & CodConta & "|"
            Texto = Texto & Conta & "|"
            GravaArquivo(Arquivo, Texto)
            Conta0500 += 1


        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 0500: " + CStr(Err.Number) + " - " + Err.Description, vbCritical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' DtInclusao is written as given, so it must already be the 8-digit date text.
    ''' </summary>
    Public Function Registro_0600(Optional ByVal DtInclusao As String = "", Optional ByVal CodCusto As String = "", Optional ByVal NomeCusto As String = "") As Boolean Implements SPED_FI.Registro_0600

        '0600 CENTRO DE CUSTOS
        '    1 REG Texto - "0600" OK
        '        2 DT_ALT Data 8 - N O
        '3 COD_CCUS Alfanumérico TAM até 60 - N O
        '4 CCUS Alfanumérico 60 - N O

        Try

            Texto = "|0600|"
            Texto = Texto & DtInclusao & "|"
            Texto = Texto & CodCusto & "|"
            Texto = Texto & NomeCusto & "|"
            GravaArquivo(Arquivo, Texto)
            Conta0600 += 1


        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 0600: " + CStr(Err.Number) + " - " + Err.Description, vbCritical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Closes block 0 with its line count. It must run after every other block 0 record, because
    ''' the counters are read only once here and any later 0xxx line would be left out of the total.
    ''' </summary>
    Public Function Registro_0990() As Boolean Implements SPED_FI.Registro_0990

        '0990 ENCERRAMENTO DO BLOCO 0 OK
        '    1 REG Texto - "0990" OK
        '        2 QTD_LIN_0 Numérico - - - O

        Try

            Texto = "|0990|"
            ' The counter is incremented before the sum so the closing line counts itself. With 56
            ' earlier block 0 lines, the total written is 57.
            Conta0990 += 1
            ' The sum is taken before the join because + binds tighter than &. That gives
            ' "|0990|57|" rather than the digits of each counter strung together.
            Texto = Texto & Conta0000 + Conta0001 + Conta0005 + Conta0015 + Conta0100 + Conta0150 + Conta0175 + Conta0190 + Conta0200 + Conta0205 + Conta0206 + Conta0220 + Conta0300 + Conta0305 + Conta0400 + Conta0450 + Conta0460 + Conta0500 + Conta0600 + Conta0990 & "|"
            GravaArquivo(Arquivo, Texto)


        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 0990: " + CStr(Err.Number) + " - " + Err.Description, vbCritical, "TalroLio")
        End Try

    End Function

    Public Function Registro_C001(Optional ByVal Movimento As String = "0") As Boolean Implements SPED_FI.Registro_C001

        '       C001 ABERTURA DO BLOCO C
        '    1 REG Texto - "C001" OK
        '        2 IND_MOV Fixo 1 - - 0 N
        'Nível de estrutura
        '1

        Try

            Texto = "|C001|"
            ' The default of 0 is the IND_MOV value noted above, and the value is written without
            ' validation.
            Texto = Texto & Movimento & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC001 += 1

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C001: " + CStr(Err.Number) + " - " + Err.Description, vbCritical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Unlike the other builders, C100 truncates its codes and reformats its dates and amounts
    ''' itself, so callers may pass raw values.
    ''' </summary>
    Public Function Registro_C100(Optional ByVal Operacao As String = "", Optional ByVal Indicador As String = "", Optional ByVal Participante As String = "", Optional ByVal Modelo As String = "", Optional ByVal Situacao As String = "", Optional ByVal Serie As String = "", Optional ByVal Nota As String = "", Optional ByVal NFeChave As String = "", Optional ByVal DtEmissao As String = "", Optional ByVal DtSaida As String = "", Optional ByVal Total As String = "0,00", Optional ByVal Pagamento As String = "0", Optional ByVal TotalDesconto As String = "0,00", Optional ByVal TotalAbatimento As String = "0,00", Optional ByVal TotalMercadoria As String = "0,00", Optional ByVal TpFrete As String = "0", Optional ByVal TotalFrete As String = "0,00", Optional ByVal TotalSeguro As String = "0,00", Optional ByVal TotalDespesa As String = "0,00", Optional ByVal BaseICMS As String = "0,00", Optional ByVal ValorICMS As String = "0,00", Optional ByVal BaseST As String = "0,00", Optional ByVal ValorST As String = "0,00", Optional ByVal ValorIPI As String = "0,00", Optional ByVal TotalPIS As String = "0,00", Optional ByVal TotalCOFINS As String = "0,00", Optional ByVal TotalPISst As String = "0,00", Optional ByVal TotalCOFINSst As String = "0,00") As Boolean Implements SPED_FI.Registro_C100

        '            C100 NOTA FISCAL (CÓDIGO 01), NOTA FISCAL AVULSA (CÓDIGO 1B) E NOTA FISCAL DE PRODUTOR (CÓDIGO 04)
        '    1 REG                                                                                                Texto                                                                                            - - - "C100"
        '    2 IND_OPER                                                                                          Tipo de Operação                                                                         1                                          - N "0"
        '    3 IND_EMIT Tipo de Emitente 1 - N "0"

        '    4 COD_PART Código do participante Texto                                                                    - N 
        '    5 COD_MOD Código do documento fiscal Texto 2 - N 
        '    6 COD_SIT  Texto   - - N 
        '    7 SER Texto                                                                             - - N 
        '    8 NUM_DOC Numeração do documento fiscal Texto                                                         - N 
        '    9 CHV_NFE Chave da Nota Fiscal Eletrônica Texto 44 - N Verificar se o documento é NFe). 
        'Observação: A NFe que tem formato de DANFE deve ser escriturada neste registro com o respectivo código do modelo. Para tanto, informar o código do modelo “55”.
        '    10 DT_DOC  7                        1        N ---  Data da emissão do documento fiscal. Informar no formato DDMMAAAA (incluindo os zeros não significativos).     Campo 04 (DOC) – Tabela 4.1.2 – Layout do Arquivo
        'Magnético para Leiaute 17 do Convênio ICMS 57/95.
        '    11 DT_E_S Data da saída da mercadoria/entrada Data 8 - N "" Campo 06 (ESPECIE) – Tabela 4.1.2 – Layout do Arquivo Magnético
        'para Leiaute 17 do Convênio ICMS 57/95.
        '    12 VL_DOC Valor total do documento fiscal Numérico 10 2 N 
        '    13 IND_PGTO Indicador do tipo de pagamento Numérico 1 - S Tabela 4.1.2 – Layout do Arquivo Magnético para Leiaute 17
        'do Convênio ICMS 57/95
        ' 0- À vista
        ' 1- A prazo
        ' 2- Outros
        '    14 VL_DESC Valor total do desconto Numérico - 2
        '    15 VL_ABAT_NT Abatimento não tributado e não comercial Numérico - 2
        '    16 VL_MERC Valor total das mercadorias e serviços Numérico - 2
        '    17 IND_FRT Indicador do tipo do frete Numérico 10 2
        '    18 VL_FRT Valor do frete indicado no documento fiscal Numérico 7 2 N
        '    19 VL_SEG Valor do seguro indicado no documento fiscal Numérico 10 2 N - 0.00 Campo 12 (DESPESAS ACESSÓRIAS) – Tabela
        '4.1.2 – Layout do Arquivo Magnético para Leiaute 17 do
        'Convênio ICMS 57/95
        '    20 VL_OUT_DA Outras despesas acessórias Numérico 10 2 O 0.00 Campo 22 (CONTAB) – Tabela 4.1.2 – Layout do Arquivo Magnético para Leiaute 17 do Convênio ICMS 57/95
        '    21 VL_BC_ICMS Valor da base de cálculo do ICMS Numérico 10 2

        '22 VL_ICMS Valor do ICMS Numérico 10 2 N 0.00 Campo 14 (BC ICMS SUBTRIB DEB) – Tabela
        '4.1.2 – Layout do Arquivo Magnético para Leiaute 17 do
        'Convênio ICMS 57/95

        '    23 VL_BC_ICMS_ST Valor da base de cálculo do ICMS de substituição tributária Numérico 10 2

        '24 VL_ICMS_ST Valor do ICMS de substituição tributária Numérico 10 2 N 0.00 Campo 19 (ICMS ST DEB) – Tabela 4.1.2 – Layout do Arquivo Magnético para
        'Leiaute 17 do Convênio ICMS 57/95

        '    25 VL_IPI Valor total do IPI Numérico 10 2

        '26 VL_PIS Valor total do PIS Numérico 10 2 N 0.00 Campo 27 (VALOR PIS) – Tabela 4.1.2 – Layout do Arquivo
        'Magnético para Leiaute 17 do Convênio ICMS 57/95
        '    27 VL_COFINS Valor total da COFINS Numérico 10 2 N 0.00 Campo 26 (VALOR COFINS) – Tabela 4.1.2 – Layout do


        Try

            Texto = "|C100|"
            ' Mid cuts each code to its field width and returns shorter or empty input unchanged.
            ' A 70-character participant code keeps only its first 60 characters.
            Texto = Texto & Mid(Operacao, 1, 1) & "|"
            Texto = Texto & Mid(Indicador, 1, 1) & "|"
            Texto = Texto & Mid(Participante, 1, 60) & "|"
            Texto = Texto & Mid(Modelo, 1, 2) & "|"
            Texto = Texto & Mid(Situacao, 1, 2) & "|"
            Texto = Texto & Mid(Serie, 1, 3) & "|"
            ' The 9-character cap applies to what LpNumero returns, not to Nota itself.
            Texto = Texto & Mid(LpNumero(Nota), 1, 9) & "|"
            Texto = Texto & Mid(NFeChave, 1, 44) & "|"
            ' CDate throws on the empty default. A C100 without an emission date is
            ' therefore never written: the message box appears and ContaC100 stays as it was.
            ' An empty exit date is written as an empty field.
            ' ddMMyyyy gives the zero-padded 8-digit form.
            Texto = Texto & Format(CDate(DtEmissao), "ddMMyyyy") & "|"
            Texto = Texto & If(DtSaida = "", "", Format(CDate(DtSaida), "ddMMyyyy")) & "|"
            ' CDbl and Format both follow the current culture. Under a comma-decimal culture such
            ' as pt-BR, "1.234,5" parses to 1234.5 and is written as "1234,50". Non-numeric text
            ' throws and drops the whole record.
            Texto = Texto & Format(CDbl(Total), "0.00") & "|"
            ' The payment and freight indicators keep only their first character, so "10" is
            ' written as "1".
            Texto = Texto & Mid(Pagamento, 1, 1) & "|"
            Texto = Texto & Format(CDbl(TotalDesconto), "0.00") & "|"
            Texto = Texto & Format(CDbl(TotalAbatimento), "0.00") & "|"
            Texto = Texto & Format(CDbl(TotalMercadoria), "0.00") & "|"
            Texto = Texto & Mid(TpFrete, 1, 1) & "|"
            Texto = Texto & Format(CDbl(TotalFrete), "0.00") & "|"
            Texto = Texto & Format(CDbl(TotalSeguro), "0.00") & "|"
            Texto = Texto & Format(CDbl(TotalDespesa), "0.00") & "|"
            Texto = Texto & Format(CDbl(BaseICMS), "0.00") & "|"
            Texto = Texto & Format(CDbl(ValorICMS), "0.00") & "|"
            Texto = Texto & Format(CDbl(BaseST), "0.00") & "|"
            Texto = Texto & Format(CDbl(ValorST), "0.00") & "|"
            Texto = Texto & Format(CDbl(ValorIPI), "0.00") & "|"
            Texto = Texto & Format(CDbl(TotalPIS), "0.00") & "|"
            Texto = Texto & Format(CDbl(TotalCOFINS), "0.00") & "|"
            Texto = Texto & Format(CDbl(TotalPISst), "0.00") & "|"
            ' The last two amounts come after COFINS, so the line ends with PIS ST and then COFINS
            ' ST. Changing the order here shifts every later column.
            Texto = Texto & Format(CDbl(TotalCOFINSst), "0.00") & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC100 += 1
            Return True


        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C100: " + CStr(Err.Number) + " - " + Err.Description, vbCritical, "TalroLio")
        End Try


    End Function

    ''' <summary>
    ''' Both fields are written as passed. The operation code defaults to 0, and an empty UF
    ''' produces an empty field.
    ''' </summary>
    Public Function Registro_C105(Optional ByVal Operacao As String = "0", Optional ByVal Uf As String = "") As Boolean Implements SPED_FI.Registro_C105

        '       C105 OPERAÇÕES COM ICMS ST RECOLHIDO PARA A UF DO ESTABELECIMENTO REMETENTE
        '    1 REG Texto - "C105" OK
        '        2 COD_OPER Tabela 5.2.2 1 - N 0
        '3 COD_UF Tabela 3.1 2 - S Campo 10 (UF ORIG/DEST) – Tabela 4.1.2 – Layout do Arquivo Magnético para Leiaute 17 do Convênio
        'ICMS 57/95.

        Try

            ' A new C105 begins in Texto, which discards whatever the previous record left there.
            Texto = "|C105|"
            Texto = Texto & Operacao & "|"
            Texto = Texto & Uf & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC105 += 1


        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C105: " + CStr(Err.Number) + " - " + Err.Description, vbCritical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Code and text are written untruncated, so the 6- and 254-character limits listed above are
    ''' the caller's to respect.
    ''' </summary>
    Public Function Registro_C110(Optional ByVal Codigo As String = "", Optional ByVal Informacao As String = "") As Boolean Implements SPED_FI.Registro_C110

        '       C110 INFORMAÇÃO COMPLEMENTAR DA NOTA FISCAL (CÓDIGO 01, 1B, 04 e 55)
        '    1 REG Texto - "C110" OK
        '        2 COD_INF Código da informação complementar do documento fiscal
        'Observação: Deve ser preenchida com o código constante da tabela 4.5.1.
        ' TXT
        'Campo livre para informação que o contribuinte julgar desejável, ou para atendimento à legislação estadual específica.
        '3 COD_INF Tabela 4.5.1 - 6 N O
        '4 TXT  Texto 254 - N O

        Try

            Texto = "|C110|"
            Texto = Texto & Codigo & "|"
            Texto = Texto & Informacao & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC110 += 1


        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C110: " + CStr(Err.Number) + " - " + Err.Description, vbCritical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' This builder has no Implements clause, so it is callable only through the class and not
    ''' through SPED_FI.
    ''' </summary>
    Public Function Registro_C111(Optional ByVal Processo As String = "", Optional ByVal Origem As String = "") As Boolean Implements SPED_FI.Registro_C111

        '       C111 PROCESSO REFERENCIADO
        Try

            Texto = "|C111|"
            Texto = Texto & Processo & "|"
            Texto = Texto & Origem & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC110 += 1


        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C111: " + CStr(Err.Number) + " - " + Err.Description, vbCritical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Amounts and dates are written exactly as passed. The empty Total default gives an empty
    ''' VL_DA field, and dates must already be 8-digit text.
    ''' </summary>
    Public Function Registro_C112(Optional ByVal Modelo As String = "", Optional ByVal Uf As String = "", Optional ByVal Documento As String = "", Optional ByVal Autenticacao As String = "", Optional ByVal Total As String = "", Optional ByVal DtVencimento As String = "", Optional ByVal DtPagamento As String = "") As Boolean Implements SPED_FI.Registro_C112

        '       C112 DOCUMENTO DE ARRECADAÇÃO REFERENCIADO (CÓDIGO 01, 1B e 04)
        '    1 REG Texto - "C112" OK
        '        2 COD_DA Tabela 5.3 1 - N O
        '3 UF_DA Tabela 3.1 2 - S Campo 12 (UF DA GNRE) – Tabela 4.1.2 – Layout do Arquivo Magnético para Leiaute 17 do Convênio
        'ICMS 57/95.
        '4 NUM_DA Alfanumérico - - N O
        '5 NUM_AUT_DA Alfanumérico - - N O
        '6 VL_DA 10 2 N Campo 13 (VALOR_GNRE) – Tabela 4.1.2 – Layout do Arquivo Magnético para Leiaute 17 do Convênio ICMS 57/95.
        '7 DT_VCTO Data - - N Campo 21 (VENCIM) – Tabela 4.1.2 – Layout do Arquivo Magnético para Leiaute 17 do Convênio ICMS 57/95.
        '8 DT_PGTO Data - - N Campo 09 (DT_PAGTO) – Tabela 4.1.2 – Layout do Arquivo Magnético para Leiaute 17 do Convênio ICMS 57/95.

        Try

            Texto = "|C112|"
            Texto = Texto & Modelo & "|"
            Texto = Texto & Uf & "|"
            Texto = Texto & Documento & "|"
            Texto = Texto & Autenticacao & "|"
            Texto = Texto & Total & "|"
            Texto = Texto & DtVencimento & "|"
            Texto = Texto & DtPagamento & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC112 += 1

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C112: " + CStr(Err.Number) + " - " + Err.Description, vbCritical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Every field is passed through as given. DtEmissao is not converted, so it must already be in
    ''' the 8-digit date form.
    ''' </summary>
    Public Function Registro_C113(Optional ByVal Operacao As String = "", Optional ByVal Emitente As String = "", Optional ByVal Participante As String = "", Optional ByVal Modelo As String = "", Optional ByVal Serie As String = "", Optional ByVal SubSerie As String = "", Optional ByVal Documento As String = "", Optional ByVal DtEmissao As String = "") As Boolean Implements SPED_FI.Registro_C113

        '       C113 DOCUMENTO FISCAL REFERENCIADO (CÓDIGO 01, 1B, 04 e 55)

        '    1 REG Texto - "C113" OK
        '        2 IND_OPER Indicador do tipo de operação 1 - N Campo 02 (TP) – Tabela 4.1.2 – Layout do Arquivo Magnético para Leiaute
        '17 do Convênio ICMS 57/95.
        '3 IND_EMIT Indicador do emitente do documento 1 - N Campo 04 (DOC) – Tabela 4.1.2 – Layout do Arquivo Magnético para
        'Leiaute 17 do Convênio ICMS 57/95.
        '4 COD_PART Texto - - N Campo 05 (CÓDIGO) – Tabela 4.1.2 – Layout do Arquivo Magnético para Leiaute 17 do Convênio
        'ICMS 57/95.
        '5 COD_MOD Texto - - N Campo 02 (MODELO) – Tabela 4.1.2 – Layout do Arquivo Magnético para Leiaute 17 do Convênio ICMS
        '57/95.
        '6 SER Alfanumérico 3 - N Campo 05 (SERIE) – Tabela 4.1.2 – Layout do Arquivo Magnético para Leiaute 17 do Convênio ICMS
        '57/95.
        '7 SUB Numérico - - O Campo 06 (SUBSERIE) – Tabela 4.1.2 – Layout do Arquivo Magnético para Leiaute 17 do Convênio ICMS
        '57/95.
        '8 COD_DOC Alfanumérico 10 - - N Campo 14 (DOCUM) – Tabela 4.1.2 – Layout do Arquivo Magnético para Leiaute 17 do
        'Convênio ICMS 57/95.
        'Observação: A NFC ou NFCe que esteja referenciando a NF-e de entrada de mercadoria para movimentação de estoque, deve
        'ser informada neste campo com 9 caracteres.

        '9 DT Data 8 - N

        Try

            Texto = "|C113|"
            Texto = Texto & Operacao & "|"
            Texto = Texto & Emitente & "|"
            Texto = Texto & Participante & "|"
            Texto = Texto & Modelo & "|"
            Texto = Texto & Serie & "|"
            Texto = Texto & SubSerie & "|"
            Texto = Texto & Documento & "|"
            Texto = Texto & DtEmissao & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC113 += 1


        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C113: " + CStr(Err.Number) + " - " + Err.Description, vbCritical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' No field is truncated or reformatted. The 20-, 3- and 9-character widths listed above depend
    ''' on the caller.
    ''' </summary>
    Public Function Registro_C114(Optional ByVal Modelo As String = "", Optional ByVal SerieECF As String = "", Optional ByVal CaixaECF As String = "", Optional ByVal NumCOO As String = "", Optional ByVal DtEmissao As String = "") As Boolean Implements SPED_FI.Registro_C114

        '       C114 EQUIPAMENTO EMISSOR DE CUPOM FISCAL (ECF) (CÓDIGO 02, 2D e 60)
        '    1 REG Texto - "C114" OK
        '        2 COD_MOD Código do documento fiscal                 2                                                          N Campo 02 (MODELO) – Tabela 4.1.2 – Layout do Arquivo Magnético para Leiaute 17 do Convênio ICMS 57/95.
        '3 ECF_FAB Alfanumérico 20 N Campo 02 (MODELO) – Tabela 4.1.2 – Layout do Arquivo Magnético para Leiaute 17 do Convênio ICMS 57/95.
        '4 ECF_CX Numérico 3 N Campo 11 (CAIXA_PDV) – Tabela 4.1.2 – Layout do Arquivo Magnético para Leiaute 17 do Convênio ICMS 57/95.
        '5 NUM_DOC Numérico 9 N Campo 01 (COO) – Tabela 4.1.2 – Layout do Arquivo Magnético para Leiaute 17 do Convênio ICMS 57/95.
        '6 DT_DOC Data 8 N Campo 04 (COMPRA) – Tabela 4.1.2 – Layout do Arquivo Magnético para Leiaute 17 do Convênio ICMS 57/95.

        Try

            Texto = "|C114|"
            Texto = Texto & Modelo & "|"
            Texto = Texto & SerieECF & "|"
            Texto = Texto & CaixaECF & "|"
            Texto = Texto & NumCOO & "|"
            Texto = Texto & DtEmissao & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC114 += 1


        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C114: " + CStr(Err.Number) + " - " + Err.Description, vbCritical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' The nine fields are written in layout order, with collection data before delivery data. Only
    ''' the transport indicator has a non-empty default.
    ''' </summary>
    Public Function Registro_C115(Optional ByVal Transporte As String = "0", Optional ByVal Cnpj As String = "", Optional ByVal Inscricao As String = "", Optional ByVal Cpf As String = "", Optional ByVal Municipio As String = "", Optional ByVal CNPJEntrega As String = "", Optional ByVal IEEntrega As String = "", Optional ByVal CPFEntrega As String = "", Optional ByVal MunicipioEntrega As String = "") As Boolean Implements SPED_FI.Registro_C115

        '       C115 LOCAL DA COLETA E/OU ENTREGA (CÓDIGO 01, 1B E 04)
        '    1 REG Texto - "C115" OK
        '        2 IND_CARGA Indicador do tipo de transporte
        '3 CNPJ_COL CNPJ do contribuinte do local de coleta
        '4 IE_COL Inscrição Estadual do contribuinte do local de coleta
        '5 CPF_COL CPF do contribuinte do local de coleta
        '6 COD_MUN_COL Código do município do local de coleta
        '7 CNPJ_ENTG CNPJ do contribuinte do local de entrega
        '8 IE_ENTG Inscrição Estadual do contribuinte do local de entrega
        '9 CPF_ENTG CPF do contribuinte do local de entrega
        '10 COD_MUN_ENTG Código do município do local de entrega

        Try

            Texto = "|C115|"
            Texto = Texto & Transporte & "|"
            Texto = Texto & Cnpj & "|"
            Texto = Texto & Inscricao & "|"
            Texto = Texto & Cpf & "|"
            Texto = Texto & Municipio & "|"
            Texto = Texto & CNPJEntrega & "|"
            Texto = Texto & IEEntrega & "|"
            Texto = Texto & CPFEntrega & "|"
            Texto = Texto & MunicipioEntrega & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC115 += 1


        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C115: " + CStr(Err.Number) + " - " + Err.Description, vbCritical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' The 44-character key and the 9-digit numbers are not checked or cut, so they are written at
    ''' whatever length is passed.
    ''' </summary>
    Public Function Registro_C116(Optional ByVal Modelo As String = "", Optional ByVal SerieSAT As String = "", Optional ByVal ChaveSAT As String = "", Optional ByVal CooSAT As String = "", Optional ByVal DtEmissao As String = "") As Boolean Implements SPED_FI.Registro_C116

        '       C116 CUPOM FISCAL ELETRÔNICO REFERENCIADO (CÓDIGO 59)
        '    1 REG Texto - "C116" OK
        '        2 COD_MOD Código do Modelo          Texto                             2                                  N Valor fixo: 59 Campo 02 (MODELO) – Tabela 4.1.2 – Layout do Arquivo 
        'Magnético para Leiaute 17 do Convênio ICMS 57/95.
        '3 NR_SAT Número identificador do SAT Numérico 9 N Campo 02 (SerieSAT) – Tabela 4.1.2 – Layout do Arquivo Magnético para
        'Leiaute 17 do Convênio ICMS 57/95.
        '4 CHV_CFE Chave do CF-e Alfanumérico TAM:44 N Campo 03 (ChaveSAT) – Tabela 4.1.2 – Layout do Arquivo Magnético para
        'Leiaute 17 do Convênio ICMS 57/95.
        '5 NUM_CFE Número do documento fiscal Numérico 9 N Campo 01 (CooSAT) – Tabela 4.1.2 – Layout do Arquivo Magnético para
        'Leiaute 17 do Convênio ICMS 57/95.
        '6 DT_DOC Data 8 N Campo 04 (COMPRA) – Tabela 4.1.2 – Layout do Arquivo Magnético para Leiaute 17 do Convênio ICMS 57/95.

        Try

            Texto = "|C116|"
            Texto = Texto & Modelo & "|"
            Texto = Texto & SerieSAT & "|"
            Texto = Texto & ChaveSAT & "|"
            Texto = Texto & CooSAT & "|"
            Texto = Texto & DtEmissao & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC116 += 1


        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C116: " + CStr(Err.Number) + " - " + Err.Description, vbCritical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' PIS and COFINS are written as raw text, not formatted as in C100, so the caller supplies the
    ''' decimal form.
    ''' </summary>
    Public Function Registro_C120(Optional ByVal Documento As String = "0", Optional ByVal NumDocumento As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal NumACDRAW As String = "") As Boolean Implements SPED_FI.Registro_C120

        '       C120 OPERAÇÕES DE IMPORTAÇÃO (CÓDIGO 01)
        '    1 REG Texto - "C120" OK
        '        2 COD_DOC Tabela 4.3.10.1 1 - N Campo 05 (NATUREZA) – Tabela 4.1.2 – Layout do Arquivo Magnético para Leiaute 17 do Convênio ICMS 57/95.
        '3 NUM_DOC Numérico 9 N Campo 01 (COO) – Tabela 4.1.2 – Layout do Arquivo Magnético para Leiaute 17 do Convênio ICMS 57/95.
        '4 VL_PIS Numérico N 2 N Campo 27 (VALOR PIS) – Tabela 4.1.2 – Layout do Arquivo Magnético para Leiaute 17 do Convênio ICMS 57/95.
        '5 VL_COFINS Numérico N 2 N Campo 26 (VALOR COFINS) – Tabela 4.1.2 – Layout do Arquivo Magnético para Leiaute 17 do Convênio ICMS 57/95.
        '6 NUM_ACDRAW Alfanumérico N - N Campo 02 (ATO CONCESSÓRIO) – Tabela 4.1.2 – Layout do Arquivo Magnético para Leiaute 17 do Convênio ICMS 57/95.

        Try

            Texto = "|C120|"
            Texto = Texto & Documento & "|"
            Texto = Texto & NumDocumento & "|"
            Texto = Texto & ValorPIS & "|"
            Texto = Texto & ValorCOFINS & "|"
            Texto = Texto & NumACDRAW & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC120 += 1


        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C120: " + CStr(Err.Number) + " - " + Err.Description, vbCritical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' The tax amounts default to the literal "0,00" and are not parsed, so that exact text reaches
    ''' the file. Valor defaults to empty.
    ''' </summary>
    Public Function Registro_C130(Optional ByVal Valor As String = "", Optional ByVal BaseISSQN As String = "0,00", Optional ByVal ValorISSQN As String = "0,00", Optional ByVal BaseIRRF As String = "0,00", Optional ByVal ValorIRRF As String = "0,00", Optional ByVal BasePrevidencia As String = "0,00", Optional ByVal ValorPrevidencia As String = "0,00") As Boolean Implements SPED_FI.Registro_C130

        '       C130 ISSQN, IRRF E PREVIDÊNCIA SOCIAL
        '    1 REG Texto - "C130" OK
        '        2 VL_SERV_NT Valor total do serviço Numérico N 2 N
        '3 VL_BC_ISSQN Valor total da base de cálculo do ISSQN Numérico N 2 S
        '4 VL_ISSQN Valor total do ISSQN Numérico N 2 S
        '5 VL_BC_IRRF Valor da base de cálculo do IR Numérico N 2 S
        '6 VL_IRRF Valor do IR Numérico N 2 S
        '7 VL_BC_PREV Valor da base de cálculo da retenção da previdência social - INSS Numérico N 2 S
        '8 VL_PREV Valor da retenção da previdência social - INSS Numérico N 2 S

        Try

            Texto = "|C130|"
            Texto = Texto & Valor & "|"
            Texto = Texto & BaseISSQN & "|"
            Texto = Texto & ValorISSQN & "|"
            Texto = Texto & BaseIRRF & "|"
            Texto = Texto & ValorIRRF & "|"
            Texto = Texto & BasePrevidencia & "|"
            Texto = Texto & ValorPrevidencia & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC130 += 1


        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C130: " + CStr(Err.Number) + " - " + Err.Description, vbCritical, "TalroLio")
        End Try

    End Function

    Public Function Registro_C140(Optional ByVal Emitente As String = "0", Optional ByVal Titulo As String = "", Optional ByVal Descricao As String = "", Optional ByVal Numero As String = "", Optional ByVal QdeParcela As String = "", Optional ByVal Total As String = "0,00") As Boolean Implements SPED_FI.Registro_C140
        '           C140 FATURA (CÓDIGO 01)
        '    1 REG Texto - "C140" OK
        '        2 IND_EMIT Indicador do emitente do título de crédito TEXTO 1 - N Tabela 4.4.1 S
        'Observação:
        'Admite-se apenas a confecção da fatura por título de crédito:
        'Duplicata, Letras de Câmbio ou Nota Promissória.
        '3 IND_TIT Indicador do Título de crédito Texto 2 - N S
        '4 DESC_TIT Descrição complementar do Título de crédito Texto 40 N S
        '5 NUM_TIT Número do Título de crédito Alfanumérico - N O Numérico - Inteiro - DOCUM
        '6 QTD_PARC Quantidade de parcelas Numérico 2 N S
        '7 VL_TIT Valor do Título de crédito Numérico N 2 N S

        Try

            Texto = "|C140|"
            Texto = Texto & Emitente & "|"
            Texto = Texto & Titulo & "|"
            Texto = Texto & Descricao & "|"
            Texto = Texto & Numero & "|"
            Texto = Texto & QdeParcela & "|"
            Texto = Texto & Total & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC140 += 1

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C140: " + CStr(Err.Number) + " - " + Err.Description, vbCritical, "TalroLio")
        End Try

    End Function

    Public Function Registro_C141(Optional ByVal Parcela As String = "1", Optional ByVal Vencimento As String = "", Optional ByVal Valor As String = "0,00") As Boolean Implements SPED_FI.Registro_C141
        '       C141 VENCIMENTO DA FATURA (CÓDIGO 01)
        '    1 REG Texto - "C141" OK
        '        2 NUM_PARC Numérico 2 N S
        '3 DT_VCTO Data 8 - N S
        '4 VL_PARC Valor da parcela Numérico N 2 N S

        Try

            Texto = "|C141|"
            Texto = Texto & Parcela & "|"
            Texto = Texto & Vencimento & "|"
            Texto = Texto & Valor & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC141 += 1

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C141: " + CStr(Err.Number) + " - " + Err.Description, vbCritical, "TalroLio")
        End Try

    End Function

#End Region

End Class
