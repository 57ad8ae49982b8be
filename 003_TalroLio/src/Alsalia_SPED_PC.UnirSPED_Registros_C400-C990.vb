' Writes the closing records of the C block of a pipe-delimited tax file. Each Registro_ method
' builds one line in the shared Texto member, passes it to GravaArquivo with the output target
' Arquivo, and then raises its own Conta counter. UnirSPED copies ready-made C400 to C490 lines
' from another file into the same output and raises the same counters. Registro_C990 has to be
' called last, because it adds those counters, together with the C001 to C170 counters raised
' elsewhere in the class, into the block's line total. Field values arrive as strings and go
' through CDate or CDbl wherever a fixed format is wanted.
Imports System.IO
Imports System.Data.OleDb

Partial Public Class Alsalia_SPED_PC
Inherits Alsalia_Funcao
Implements SPED_PC

    ''' <summary>
    ''' Copies C400, C405, C420, C425, C460, C470 and C490 lines from ArquivoECF into Arquivo
    ''' without changing them, and counts each kind. Every other line is skipped, including C481 and
    ''' C485 lines. The result is True only when the file exists and has been read to its end. A
    ''' missing file, or any read or write exception, gives False without a message, and lines
    ''' already copied and counted stay that way.
    ''' </summary>
    Public Function UnirSPED(ByVal ArquivoECF As String) As Boolean Implements SPED_PC.UnirSPED
        Try
            UnirSPED = False
            If File.Exists(ArquivoECF) Then
                Using sr As StreamReader = New StreamReader(ArquivoECF)
                    ' Peek returns -1 once the stream is exhausted, so the loop stops after the
                    ' last line and ReadLine never yields Nothing inside it.
                    Do While sr.Peek >= 0
                        Texto = sr.ReadLine
                        ' Mid(Texto, 1, 6) takes at most the first six characters. A blank or
                        ' short line gives a shorter string that matches no tag, so it drops
                        ' through the ElseIf chain without error.
                        If Mid(Texto, 1, 6) = "|C400|" Then
                            ' Counting copied lines here keeps the C990 total in step with lines
                            ' that never passed through Registro_C400.
                            ContaC400 = ContaC400 + 1
                            GravaArquivo(Arquivo, Texto)
                        ElseIf Mid(Texto, 1, 6) = "|C405|" Then
                            ContaC405 = ContaC405 + 1
                            GravaArquivo(Arquivo, Texto)
                        ElseIf Mid(Texto, 1, 6) = "|C420|" Then
                            ContaC420 = ContaC420 + 1
                            GravaArquivo(Arquivo, Texto)
                        ElseIf Mid(Texto, 1, 6) = "|C425|" Then
                            ContaC425 = ContaC425 + 1
                            GravaArquivo(Arquivo, Texto)
                        ElseIf Mid(Texto, 1, 6) = "|C460|" Then
                            ContaC460 = ContaC460 + 1
                            GravaArquivo(Arquivo, Texto)
                        ElseIf Mid(Texto, 1, 6) = "|C470|" Then
                            ContaC470 = ContaC470 + 1
                            GravaArquivo(Arquivo, Texto)
                        ElseIf Mid(Texto, 1, 6) = "|C490|" Then
                            ContaC490 = ContaC490 + 1
                            GravaArquivo(Arquivo, Texto)
                        End If
                    Loop
                End Using
                ' Reached only after every line has been read; by this point the Using block has
                ' already disposed of the reader.
                UnirSPED = True
            End If
        Catch ex As Exception
            UnirSPED = False
        End Try
    End Function

    '5.2 BLOCO C: DOCUMENTOS FISCAIS I - MERCADORIAS (ICMS/IPI)
    Public Function Registro_C400(Optional ByVal CodModelo As String = "", Optional ByVal Modelo As String = "", Optional ByVal SerieECF As String = "", Optional ByVal EcfCaixa As String = "") As Boolean Implements SPED_PC.Registro_C400
        ' Builds a four-field C400 line: CodModelo cut to 2 characters, Modelo and SerieECF cut to
        ' 20, and EcfCaixa passed through LpNumero. Mid truncates but never pads, so a
        ' 25-character Modelo keeps its first 20 and a 5-character one is written as is. On an
        ' exception the Catch sets no value, so the function returns False, the Boolean default.
        Try
            Texto = "|C400|"
            Texto = Texto & Mid(CodModelo, 1, 2) & "|"
            Texto = Texto & Mid(Modelo, 1, 20) & "|"
            Texto = Texto & Mid(SerieECF, 1, 20) & "|"
            Texto = Texto & LpNumero(EcfCaixa) & "|"
            ' The write comes before the increment, so a line whose write throws is never counted
            ' toward C990. Every method below follows the same order.
            GravaArquivo(Arquivo, Texto)
            ContaC400 = ContaC400 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C400: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Registro_C405(Optional ByVal DtMovimento As String = "", Optional ByVal CRO As String = "", Optional ByVal CRZ As String = "", Optional ByVal NumCOOFinal As String = "", Optional ByVal GtFinal As String = "", Optional ByVal VendaBruta As String = "") As Boolean Implements SPED_PC.Registro_C405
        ' CDate parses DtMovimento using the current culture. The empty default cannot convert, so
        ' calling without a date ends in the Catch and returns False.
        Try
            Texto = "|C405|"
            ' The format ddMMyyyy writes eight digits with no separators: the fifth of March
            ' becomes 0503 followed by the four-digit year.
            Texto = Texto & Format(CDate(DtMovimento), "ddMMyyyy") & "|"
            Texto = Texto & LpNumero(CRO) & "|"
            Texto = Texto & LpNumero(CRZ) & "|"
            Texto = Texto & LpNumero(NumCOOFinal) & "|"
            ' GtFinal and VendaBruta get exactly two decimals, using the current culture's
            ' separator: 1234.5 becomes 1234.50 and 7 becomes 7.00. A non-numeric string makes
            ' CDbl throw.
            Texto = Texto & Format(CDbl(GtFinal), "0.00") & "|"
            Texto = Texto & Format(CDbl(VendaBruta), "0.00") & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC405 = ContaC405 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C405: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Registro_C481(Optional ByVal CstPIS As String = "", Optional ByVal Valor As String = "", Optional ByVal BasePIS As String = "", Optional ByVal AliquotaPorcentoPIS As String = "", Optional ByVal QdePIS As String = "", Optional ByVal AliquotaRealPIS As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal CodProduto As String = "", Optional ByVal Cta As String = "") As Boolean Implements SPED_PC.Registro_C481
        ' Builds a C481 line from nine PIS fields. All six numeric fields must convert with CDbl,
        ' so an empty default for any of them sends the call to the Catch.
        Try
            Texto = "|C481|"
            ' Only the first two characters of LpNumero's result are kept for the CST field.
            Texto = Texto & Mid(LpNumero(CstPIS), 1, 2) & "|"
            Texto = Texto & Format(CDbl(Valor), "0.00") & "|"
            Texto = Texto & Format(CDbl(BasePIS), "0.00") & "|"
            ' The two rate fields get four decimals and the quantity field three: a rate of 1.65
            ' is written as 1.6500 and a quantity of 10 as 10.000.
            Texto = Texto & Format(CDbl(AliquotaPorcentoPIS), "0.0000") & "|"
            Texto = Texto & Format(CDbl(QdePIS), "0.000") & "|"
            Texto = Texto & Format(CDbl(AliquotaRealPIS), "0.0000") & "|"
            Texto = Texto & Format(CDbl(ValorPIS), "0.00") & "|"
            ' The product code and the account are each cut to 60 characters, without padding.
            Texto = Texto & Mid(CodProduto, 1, 60) & "|"
            Texto = Texto & Mid(Cta, 1, 60) & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC481 = ContaC481 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C481: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Registro_C485(Optional ByVal CstCOFINS As String = "", Optional ByVal Valor As String = "", Optional ByVal BaseCOFINS As String = "", Optional ByVal AliquotaPorcentoCOFINS As String = "", Optional ByVal QdeCOFINS As String = "", Optional ByVal AliquotaRealCOFINS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal CodProduto As String = "", Optional ByVal Cta As String = "") As Boolean Implements SPED_PC.Registro_C485
        ' Same layout as C481 field for field, with COFINS values and the C485 counter. Both
        ' methods use the same widths and decimal counts, so the two records line up column by
        ' column.
        Try
            Texto = "|C485|"
            Texto = Texto & Mid(LpNumero(CstCOFINS), 1, 2) & "|"
            Texto = Texto & Format(CDbl(Valor), "0.00") & "|"
            Texto = Texto & Format(CDbl(BaseCOFINS), "0.00") & "|"
            Texto = Texto & Format(CDbl(AliquotaPorcentoCOFINS), "0.0000") & "|"
            Texto = Texto & Format(CDbl(QdeCOFINS), "0.000") & "|"
            Texto = Texto & Format(CDbl(AliquotaRealCOFINS), "0.0000") & "|"
            Texto = Texto & Format(CDbl(ValorCOFINS), "0.00") & "|"
            Texto = Texto & Mid(CodProduto, 1, 60) & "|"
            Texto = Texto & Mid(Cta, 1, 60) & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC485 = ContaC485 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C485: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Registro_C489(Optional ByVal Processo As String = "", Optional ByVal Origem As String = "1") As Boolean Implements SPED_PC.Registro_C489
        ' Writes a two-field line with Processo and Origem exactly as given, and Origem defaults
        ' to 1. No conversion happens here, so only GravaArquivo can fail.
        Try
            Texto = "|C489|"
            Texto = Texto & Processo & "|"
            Texto = Texto & Origem & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC489 = ContaC489 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C499: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Registro_C490(Optional ByVal DtInicio As String = "", Optional ByVal DtFinal As String = "", Optional ByVal Modelo As String = "") As Boolean Implements SPED_PC.Registro_C490
        ' Both dates must convert with CDate and are written as ddMMyyyy. Modelo is written raw
        ' with no length cut.
        Try
            Texto = "|C490|"
            Texto = Texto & Format(CDate(DtInicio), "ddMMyyyy") & "|"
            Texto = Texto & Format(CDate(DtFinal), "ddMMyyyy") & "|"
            Texto = Texto & Modelo & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC490 = ContaC490 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C490: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Registro_C491(Optional ByVal CodProduto As String = "", Optional ByVal CstPIS As String = "", Optional ByVal Cfop As String = "", Optional ByVal Total As String = "", Optional ByVal BasePIS As String = "", Optional ByVal AliquotaPorcentoPIS As String = "", Optional ByVal QdePIS As String = "", Optional ByVal AliquotaRealPIS As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal Cta As String = "") As Boolean Implements SPED_PC.Registro_C491
        ' Unlike C481, every field is written exactly as received, with no trimming or number
        ' formatting. The caller therefore has to pass numbers already in the file's format. An
        ' omitted argument leaves an empty field, such as ||, in its position.
        Try
            Texto = "|C491|"
            Texto = Texto & CodProduto & "|"
            Texto = Texto & CstPIS & "|"
            Texto = Texto & Cfop & "|"
            Texto = Texto & Total & "|"
            Texto = Texto & BasePIS & "|"
            Texto = Texto & AliquotaPorcentoPIS & "|"
            Texto = Texto & QdePIS & "|"
            Texto = Texto & AliquotaRealPIS & "|"
            Texto = Texto & ValorPIS & "|"
            Texto = Texto & Cta & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC491 = ContaC491 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C491: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Registro_C495(Optional ByVal CodProduto As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal Cfop As String = "", Optional ByVal Total As String = "", Optional ByVal BaseCOFINS As String = "", Optional ByVal AliquotaPorcentoCOFINS As String = "", Optional ByVal QdeAliquta As String = "", Optional ByVal AliquotaRealPIS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal Cta As String = "") As Boolean Implements SPED_PC.Registro_C495
        ' COFINS counterpart of C491 with ten raw fields. QdeAliquta fills the seventh field and
        ' the parameter AliquotaRealPIS fills the eighth, in the order they are concatenated.
        Try
            Texto = "|C495|"
            Texto = Texto & CodProduto & "|"
            Texto = Texto & CstCOFINS & "|"
            Texto = Texto & Cfop & "|"
            Texto = Texto & Total & "|"
            Texto = Texto & BaseCOFINS & "|"
            Texto = Texto & AliquotaPorcentoCOFINS & "|"
            Texto = Texto & QdeAliquta & "|"
            Texto = Texto & AliquotaRealPIS & "|"
            Texto = Texto & ValorCOFINS & "|"
            Texto = Texto & Cta & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC495 = ContaC495 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C495: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Registro_C499(Optional ByVal Processo As String = "", Optional ByVal Origem As String = "1") As Boolean Implements SPED_PC.Registro_C499
        ' Same two-field layout as Registro_C489, raising the C499 counter instead; Origem again
        ' defaults to 1.
        Try
            Texto = "|C499|"
            Texto = Texto & Processo & "|"
            Texto = Texto & Origem & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC499 = ContaC499 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C499: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    '5.2.5 Registro C500: Nota Fiscal (Código 06), Nota Fiscal de Energia Elétrica (Código 66), Nota Fiscal de Aquisição de Serviço de Comunicação (Código 21) e Nota Fiscal de aquisição de Serviço de Telecomunicação (Código 22)
    Public Function Registro_C500(Optional ByVal CodParticipante As String = "", Optional ByVal Modelo As String = "", Optional ByVal Situacao As String = "", Optional ByVal Serie As String = "", Optional ByVal SubSerie As String = "", Optional ByVal Nota As String = "", Optional ByVal DtEmissao As String = "", Optional ByVal DtEntrada As String = "", Optional ByVal Total As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal CodInformacao As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "") As Boolean Implements SPED_PC.Registro_C500

    End Function

    Public Function Registro_C501(Optional ByVal CstPIS As String = "", Optional ByVal Total As String = "", Optional ByVal CodBaseCredito As String = "", Optional ByVal BasePIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal Cta As String = "") As Boolean Implements SPED_PC.Registro_C501

    End Function

    Public Function Registro_C505(Optional ByVal CstCOFINS As String = "", Optional ByVal Total As String = "", Optional ByVal CodBaseCredito As String = "", Optional ByVal BaseCOFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal Cta As String = "") As Boolean Implements SPED_PC.Registro_C505

    End Function

    Public Function Registro_C509(Optional ByVal Processo As String = "", Optional ByVal Origem As String = "1") As Boolean Implements SPED_PC.Registro_C509

    End Function

    '5.2.6 Registro C600: Cupom fiscal (Códigos 02 e 2B), Bilhete de Passagem Rodoviário (Código 13), Bilhete de Passagem Aquaviário (Código 14), Bilhete de Passagem e Nota de Bagagem (Código 15), Bilhete de Passagem Ferroviário (Código 16), Nota Fiscal de Venda a Consumidor (Código 18), Conhecimento de Serviço de Transportes (Código 23), Nota Fiscal de Serviço de Transporte (Código 24), Nota Fiscal de Serviços de Telecomunicações (Código 28), Nota Fiscal de Serviços de Comunicações (Código 29), Bilhete/Recibo de Passagem de Transportes de Passageiros (Código 26), Cupom fiscal – Emitido por ECF Código 2D), Cupom fiscal – Emitido por ECF (Código 2B)
    Public Function Registro_C600(Optional ByVal Modelo As String = "", Optional ByVal CodMunicipio As String = "", Optional ByVal Serie As String = "", Optional ByVal SubSerie As String = "", Optional ByVal CodClasse As String = "", Optional ByVal QdeDocumento As String = "", Optional ByVal QdeCancelado As String = "", Optional ByVal DtDocumento As String = "", Optional ByVal Total As String = "", Optional ByVal Desconto As String = "", Optional ByVal Consumo As String = "", Optional ByVal ValorAcumulado As String = "", Optional ByVal ServicoNTributado As String = "", Optional ByVal ValorTerceiro As String = "", Optional ByVal Despesa As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal BaseST As String = "", Optional ByVal ValorST As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "") As Boolean Implements SPED_PC.Registro_C600

    End Function

    Public Function Registro_C601(Optional ByVal CstPIS As String = "", Optional ByVal Valor As String = "", Optional ByVal BasePIS As String = "", Optional ByVal PorcentoPIS As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal Cta As String = "") As Boolean Implements SPED_PC.Registro_C601

    End Function

    Public Function Registro_C605(Optional ByVal CstCOFINS As String = "", Optional ByVal Valor As String = "", Optional ByVal BaseCOFINS As String = "", Optional ByVal PorcentoCOFINS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal Cta As String = "") As Boolean Implements SPED_PC.Registro_C605

    End Function

    Public Function Registro_C609(Optional ByVal Processo As String = "", Optional ByVal Origem As String = "1") As Boolean Implements SPED_PC.Registro_C609
        ' Same two-field Processo and Origem line, written under the C609 tag and counted in
        ' ContaC609.
        Try
            Texto = "|C609|"
            Texto = Texto & Processo & "|"
            Texto = Texto & Origem & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC609 = ContaC609 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C609: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    '5.2.11 Registro C800: Cupom Fiscal Eletrônico – SAT (Código 59)
    Public Function Registro_C800(Optional ByVal Modelo As String = "", Optional ByVal Situacao As String = "", Optional ByVal NumCUPOM As String = "", Optional ByVal DtEmissao As String = "", Optional ByVal Total As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal CnpjCpf As String = "", Optional ByVal Serie As String = "", Optional ByVal ChaveCUPOM As String = "", Optional ByVal Desconto As String = "", Optional ByVal ValorMercadoria As String = "", Optional ByVal DespesaAcrescimo As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal ValorPISst As String = "", Optional ByVal ValorCOFINSst As String = "") As Boolean Implements SPED_PC.Registro_C800

    End Function

    '5.2.11.1.1 Registro C810: Detalhe do Cupom Fiscal Eletrônico
    Public Function Registro_C810(Optional ByVal Cfop As String = "", Optional ByVal TotalItem As String = "", Optional ByVal CodProduto As String = "", Optional ByVal CstPIS As String = "", Optional ByVal BasePIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal BaseCOFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal Cta As String = "") As Boolean Implements SPED_PC.Registro_C810

    End Function

    Public Function Registro_C820(Optional ByVal Cfop As String = "", Optional ByVal TotalItem As String = "", Optional ByVal CodProduto As String = "", Optional ByVal CstPIS As String = "", Optional ByVal BasePIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal BaseCOFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal Cta As String = "") As Boolean Implements SPED_PC.Registro_C820

    End Function

    Public Function Registro_C830(Optional ByVal Processo As String = "", Optional ByVal Origem As String = "1") As Boolean Implements SPED_PC.Registro_C830
        ' Same two-field Processo and Origem line, written under the C830 tag and counted in
        ' ContaC830.
        Try
            Texto = "|C830|"
            Texto = Texto & Processo & "|"
            Texto = Texto & Origem & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC830 = ContaC830 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C830: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    '5.2.15 Registro C860: SAT-CFe
    Public Function Registro_C860(Optional ByVal Modelo As String = "", Optional ByVal SerieSAT As String = "", Optional ByVal DtEmissao As String = "", Optional ByVal DocInicio As String = "", Optional ByVal DocFinal As String = "") As Boolean Implements SPED_PC.Registro_C860
        ' Only DtEmissao is converted, to ddMMyyyy. Modelo, SerieSAT and the first and last
        ' document numbers are written raw, so the caller supplies them already formatted.
        Try
            Texto = "|C860|"
            Texto = Texto & Modelo & "|"
            Texto = Texto & SerieSAT & "|"
            Texto = Texto & Format(CDate(DtEmissao), "ddMMyyyy") & "|"
            Texto = Texto & DocInicio & "|"
            Texto = Texto & DocFinal & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC860 = ContaC860 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C499: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    '5.2.15.1.1 Registro C870: Detalhe do SAT-CFe
    Public Function Registro_C870(Optional ByVal Cfop As String = "", Optional ByVal TotalItem As String = "", Optional ByVal CodProduto As String = "", Optional ByVal CstPIS As String = "", Optional ByVal BasePIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal BaseCOFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal Cta As String = "") As Boolean Implements SPED_PC.Registro_C870
        ' Builds a twelve-field line. Every money value and both rates use two decimals, unlike
        ' the four-decimal rates of C481 and C485: a rate of 7.6 is written as 7.60 and one of
        ' 0.65 stays 0.65. TotalItem, both bases, both rates and both values must all convert with
        ' CDbl.
        Try
            Texto = "|C870|"
            Texto = Texto & Cfop & "|"
            Texto = Texto & Format(CDbl(TotalItem), "0.00") & "|"
            Texto = Texto & CodProduto & "|"
            Texto = Texto & CstPIS & "|"
            Texto = Texto & Format(CDbl(BasePIS), "0.00") & "|"
            Texto = Texto & Format(CDbl(AliquotaPIS), "0.00") & "|"
            Texto = Texto & Format(CDbl(ValorPIS), "0.00") & "|"
            Texto = Texto & CstCOFINS & "|"
            Texto = Texto & Format(CDbl(BaseCOFINS), "0.00") & "|"
            Texto = Texto & Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Texto = Texto & Format(CDbl(ValorCOFINS), "0.00") & "|"
            Texto = Texto & Cta & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC870 = ContaC870 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C499: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Registro_C880(Optional ByVal Cfop As String = "", Optional ByVal TotalItem As String = "", Optional ByVal CodProduto As String = "", Optional ByVal CstPIS As String = "", Optional ByVal BasePIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal BaseCOFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal Cta As String = "") As Boolean Implements SPED_PC.Registro_C880
        ' Same twelve-field layout and formats as Registro_C870. This method has no Try, so a
        ' value CDbl cannot parse, or a failed write, is raised to the caller instead of showing a
        ' message box, and ContaC880 stays unchanged.
        Texto = "|C880|"
        Texto = Texto & Cfop & "|"
        Texto = Texto & Format(CDbl(TotalItem), "0.00") & "|"
        Texto = Texto & CodProduto & "|"
        Texto = Texto & CstPIS & "|"
        Texto = Texto & Format(CDbl(BasePIS), "0.00") & "|"
        Texto = Texto & Format(CDbl(AliquotaPIS), "0.00") & "|"
        Texto = Texto & Format(CDbl(ValorPIS), "0.00") & "|"
        Texto = Texto & CstCOFINS & "|"
        Texto = Texto & Format(CDbl(BaseCOFINS), "0.00") & "|"
        Texto = Texto & Format(CDbl(AliquotaCOFINS), "0.00") & "|"
        Texto = Texto & Format(CDbl(ValorCOFINS), "0.00") & "|"
        Texto = Texto & Cta & "|"
        GravaArquivo(Arquivo, Texto)
        ContaC880 = ContaC880 + 1
        Return True
    End Function

    Public Function Registro_C890(Optional ByVal Processo As String = "", Optional ByVal Origem As String = "1") As Boolean Implements SPED_PC.Registro_C890
        ' Same two-field Processo and Origem line, written under the C890 tag and counted in
        ' ContaC890.
        Try
            Texto = "|C890|"
            Texto = Texto & Processo & "|"
            Texto = Texto & Origem & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC890 = ContaC890 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C890: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Registro_C990() As Boolean Implements SPED_PC.Registro_C990
        ' Writes the block's closing total and must follow every other C-block call. A C-block
        ' line written after this one would not be included in the total.
        Try
            Texto = "|C990|"
            ' The increment comes before the sum so that the closing line counts itself. For
            ' example, with one C001, one C010, one C400 and two C405 lines written and nothing
            ' else, the total is 1 + 1 + 1 + 2 + 1 = 6.
            ContaC990 = ContaC990 + 1
            ' The total adds only the counters listed here, including the C001 to C170 counters
            ' that the methods of this file never raise. CStr writes the sum with no padding or
            ' separators.
            Texto = Texto & CStr(ContaC001 + ContaC010 + ContaC100 + ContaC110 + ContaC111 + ContaC120 + ContaC170 + ContaC400 + ContaC405 + ContaC420 + ContaC425 + ContaC460 + ContaC470 + ContaC481 + ContaC485 + ContaC489 + ContaC490 + ContaC491 + ContaC495 + ContaC499 + ContaC609 + ContaC830 + ContaC860 + ContaC870 + ContaC880 + ContaC890 + ContaC990) & "|"
            GravaArquivo(Arquivo, Texto)
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C990: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
End Class
