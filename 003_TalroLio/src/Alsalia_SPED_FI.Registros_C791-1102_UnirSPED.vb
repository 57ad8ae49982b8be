Imports System.IO

Partial Public Class Alsalia_SPED_FI
    Inherits Alsalia_Funcao
    Implements SPED_FI


#Region " BLOCO C - ESCRITURAÇÃO DE PIS E COFINS ANTERIOR A 2012 "

    'baseado no modelo on-line
    Public Function Registro_C791(Optional ByVal Uf As String = "", _
                                  Optional ByVal BaseICMS As String = "", _
                                  Optional ByVal ValorICMS As String = "") As Boolean Implements SPED_FI.Registro_C791

        Try

            ' Fields are appended as given, with no trimming or check, so each value must already
            ' be in its final text form. A value containing "|" would split the field.
            Texto = "|C791|"
            Texto = Texto & Uf & "|"
            Texto = Texto & BaseICMS & "|"
            Texto = Texto & ValorICMS & "|"

            GravaArquivo(Arquivo, Texto)

            ' The counter is bumped only after GravaArquivo returns. If the write throws, the line
            ' is neither written nor counted, so the C990 total still matches the lines in the
            ' file.
            ContaC791 = ContaC791 + 1

        Catch ex As Exception
            ' On any error the function returns the Boolean default False and the record is
            ' skipped. The message is the only trace of the failure.
            MsgBox("Erro no sistema Função Registro C791: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    'baseado no modelo on-line
    Public Function Registro_C800(Optional ByVal Modelo As String = "", _
                                  Optional ByVal Situacao As String = "", _
                                  Optional ByVal Cupom As String = "", _
                                  Optional ByVal DtEmissao As String = "", _
                                  Optional ByVal Valor As String = "", _
                                  Optional ByVal ValorPIS As String = "", _
                                  Optional ByVal ValorCOFINS As String = "", _
                                  Optional ByVal CnpjCpf As String = "", _
                                  Optional ByVal SerieSAT As String = "", _
                                  Optional ByVal Chave As String = "", _
                                  Optional ByVal Desconto As String = "", _
                                  Optional ByVal Mercadoria As String = "", _
                                  Optional ByVal Despesa As String = "", _
                                  Optional ByVal ValorICMS As String = "", _
                                  Optional ByVal ValorPISst As String = "", _
                                  Optional ByVal ValorCOFINSst As String = "") As Boolean Implements SPED_FI.Registro_C800

    End Function

    'baseado no modelo on-line
    Public Function Registro_C850(Optional ByVal CstICMS As String = "", _
                                  Optional ByVal CFOP As String = "", _
                                  Optional ByVal AliquotaICMS As String = "", _
                                  Optional ByVal Operacao As String = "", _
                                  Optional ByVal BaseICMS As String = "", _
                                  Optional ByVal ValorICMS As String = "", _
                                  Optional ByVal Observacao As String = "") As Boolean Implements SPED_FI.Registro_C850

    End Function

    'baseado no modelo on-line
    Public Function Registro_C860(Optional ByVal Modelo As String = "", _
                                  Optional ByVal SerieSAT As String = "", _
                                  Optional ByVal DtEmissao As String = "", _
                                  Optional ByVal Inicio As String = "", _
                                  Optional ByVal Fim As String = "") As Boolean Implements SPED_FI.Registro_C860

        Try

            Texto = "|C860|"
            Texto = Texto & Modelo & "|"
            Texto = Texto & SerieSAT & "|"
            Texto = Texto & DataSPED(DtEmissao, "ddMMyyyy") & "|"
            Texto = Texto & Inicio & "|"
            Texto = Texto & Fim & "|"

            GravaArquivo(Arquivo, Texto)

            ' Counted after the write so that C990 totals only lines that actually reached the
            ' file.
            ContaC860 = ContaC860 + 1

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C499: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    'baseado no modelo on-line
    Public Function Registro_C890(Optional ByVal CstICMS As String = "", _
                                  Optional ByVal CFOP As String = "", _
                                  Optional ByVal AliquotaICMS As String = "", _
                                  Optional ByVal Operacao As String = "", _
                                  Optional ByVal BaseICMS As String = "", _
                                  Optional ByVal ValorICMS As String = "", _
                                  Optional ByVal Observacao As String = "") As Boolean Implements SPED_FI.Registro_C890


        ' Seven fields follow the tag in this exact order. Reordering these lines changes the
        ' record layout.
        Try
            Texto = "|C890|"
            Texto = Texto & CstICMS & "|"
            Texto = Texto & CFOP & "|"
            Texto = Texto & AliquotaICMS & "|"
            Texto = Texto & Operacao & "|"
            Texto = Texto & BaseICMS & "|"
            Texto = Texto & ValorICMS & "|"
            Texto = Texto & Observacao & "|"

            GravaArquivo(Arquivo, Texto)

            ' Read later by Registro_C990 as part of the block C closing total.
            ContaC890 = ContaC890 + 1
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C890: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    'baseado no modelo on-line
    Public Function Registro_C990() As Boolean Implements SPED_FI.Registro_C990

        ' Registro_C990 must be the last block C call. It sums the counters as they are at that
        ' moment, so records written afterwards are left out of the total.
        Try

            Texto = "|C990|"
            ' C990 is incremented before the sum so the closing line counts itself. Calling this
            ' function a second time adds another 1 and writes a second closing line.
            ContaC990 = ContaC990 + 1
            ' + binds tighter than & in Visual Basic, so the counters are added first and the sum
            ' is appended as one number. For example, C001 = 1, C100 = 3, C170 = 5 and C990 = 1
            ' give "|C990|10|".
            Texto = Texto & ContaC001 + _
                            ContaC100 + _
                            ContaC105 + _
                            ContaC110 + _
                            ContaC111 + _
                            ContaC112 + _
                            ContaC113 + _
                            ContaC114 + _
                            ContaC115 + _
                            ContaC116 + _
                            ContaC120 + _
                            ContaC130 + _
                            ContaC140 + _
                            ContaC141 + _
                            ContaC160 + _
                            ContaC165 + _
                            ContaC170 + _
                            ContaC171 + _
                            ContaC172 + _
                            ContaC173 + _
                            ContaC174 + _
                            ContaC175 + _
                            ContaC176 + _
                            ContaC177 + _
                            ContaC178 + _
                            ContaC179 + _
                            ContaC190 + _
                            ContaC195 + _
                            ContaC197 + _
                            ContaC300 + _
                            ContaC310 + _
                            ContaC320 + _
                            ContaC321 + _
                            ContaC350 + _
                            ContaC370 + _
                            ContaC390 + _
                            ContaC400 + _
                            ContaC405 + _
                            ContaC410 + _
                            ContaC420 + _
                            ContaC425 + _
                            ContaC460 + _
                            ContaC470 + _
                            ContaC490 + _
                            ContaC495 + _
                            ContaC500 + _
                            ContaC510 + _
                            ContaC590 + _
                            ContaC600 + _
                            ContaC601 + _
                            ContaC610 + _
                            ContaC690 + _
                            ContaC700 + _
                            ContaC790 + _
                            ContaC791 + _
                            ContaC800 + _
                            ContaC850 + _
                            ContaC860 + _
                            ContaC890 + _
                            ContaC990 & "|"

            ' Counters are not reset here, so a second file built on the same instance starts from
            ' these totals.
            GravaArquivo(Arquivo, Texto)

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C990: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

#End Region

#Region " BLOCO C - ESCRITURAÇÃO FISCAL ELETRÔNICA - ECF - ATÉ 2011 - INCLUÍDO PARA O CONTADOR LIMPAR A ECF ANTIGA "

    'baseado no MODELO da ECF 2009
    Public Function TextoECF(ByVal Texto As String, ByVal Perfil As String) As Boolean Implements SPED_FI.TextoECF

        ' Copies a single line from an older ECF file when its first six characters match one of
        ' the listed record tags. Any other line is dropped without a message.
        Try

            ' The result is never set to True in this function.
            TextoECF = False

            '400.01
            If Mid(Texto, 1, 6) = "|C400|" Then
                ' Each match writes the line unchanged, counts it for C990 and stops checking.
                ' That is why at most one tag can claim a line.
                ContaC400 = ContaC400 + 1
                GravaArquivo(Arquivo, Texto)
                Exit Function
            End If

            '405.01
            If Mid(Texto, 1, 6) = "|C405|" Then
                ContaC405 = ContaC405 + 1
                GravaArquivo(Arquivo, Texto)
                Exit Function
            End If

            '410.01
            If Mid(Texto, 1, 6) = "|C410|" Then
                ContaC410 = ContaC410 + 1
                GravaArquivo(Arquivo, Texto)
                Exit Function
            End If

            '420.01
            If Mid(Texto, 1, 6) = "|C420|" Then
                ContaC420 = ContaC420 + 1
                GravaArquivo(Arquivo, Texto)
                Exit Function
            End If

            '425.01
            If Mid(Texto, 1, 6) = "|C425|" Then
                ContaC425 = ContaC425 + 1
                GravaArquivo(Arquivo, Texto)
                Exit Function
            End If

            '460.01
            If Mid(Texto, 1, 6) = "|C460|" Then
                ' C460 is copied only when Perfil is "A". With any other profile the line matches
                ' no later tag and is dropped.
                If Perfil = "A" Then
                    ContaC460 = ContaC460 + 1
                    GravaArquivo(Arquivo, Texto)
                    Exit Function
                End If
            End If

            '470.01
            If Mid(Texto, 1, 6) = "|C470|" Then
                ContaC470 = ContaC470 + 1
                GravaArquivo(Arquivo, Texto)
                Exit Function
            End If

            '490.01
            If Mid(Texto, 1, 6) = "|C490|" Then
                ' This is the last check, so it needs no Exit Function.
                ContaC490 = ContaC490 + 1
                GravaArquivo(Arquivo, Texto)
            End If

        Catch ex As Exception
            TextoECF = False
        End Try

    End Function

    'baseado no MODELO da ECF 2009
    Public Function UnirSPED(ByVal ArquivoECF As String) As Boolean Implements SPED_FI.UnirSPED

        ' Copies the same ECF record types from a whole earlier file into the current file. The
        ' order of lines is kept.
        Try

            ' If ArquivoECF does not exist, nothing is read and the result stays False, with no
            ' message.
            UnirSPED = False

            'leitor de arquivo para passar para o NOVO ARQUIVO DESTA MESMA EMPRESA
            'no caso do NOME DO ARQUIVO DO SISTEMA ANTIGO SER DIFERENTE DO NOVO
            If File.Exists(ArquivoECF) Then

                'leitor de arquivo para passar para o NOVO ARQUIVO DESTA MESMA EMPRESA
                Using Ler As New StreamReader(ArquivoECF)

                    ' Peek returns -1 at end of stream, so the loop stops after the last line. An
                    ' empty file writes nothing.
                    Do While Ler.Peek >= 0
                        ' The shared Texto field is overwritten on every line. Any record text
                        ' built before this call is lost.
                        Texto = Ler.ReadLine

                        '400.01
                        If Mid(Texto, 1, 6) = "|C400|" Then
                            ' Lines shorter than six characters come back shorter from Mid and
                            ' match no tag. They are skipped without error.
                            ContaC400 = ContaC400 + 1
                            GravaArquivo(Arquivo, Texto)
                            Continue Do
                        End If

                        '405.01
                        If Mid(Texto, 1, 6) = "|C405|" Then
                            ContaC405 = ContaC405 + 1
                            GravaArquivo(Arquivo, Texto)
                            Continue Do
                        End If

                        '410.01
                        If Mid(Texto, 1, 6) = "|C410|" Then
                            ContaC410 = ContaC410 + 1
                            GravaArquivo(Arquivo, Texto)
                            Continue Do
                        End If

                        '420.01
                        If Mid(Texto, 1, 6) = "|C420|" Then
                            ContaC420 = ContaC420 + 1
                            GravaArquivo(Arquivo, Texto)
                            Continue Do
                        End If

                        '425.01
                        If Mid(Texto, 1, 6) = "|C425|" Then
                            ContaC425 = ContaC425 + 1
                            GravaArquivo(Arquivo, Texto)
                            Continue Do
                        End If

                        '460.01 do outro SPED
                        If Mid(Texto, 1, 6) = "|C460|" Then
                            ' C460 is copied here whatever the profile, unlike TextoECF.
                            ContaC460 = ContaC460 + 1
                            GravaArquivo(Arquivo, Texto)
                            Continue Do
                        End If

                        '470.01 do outro SPED
                        If Mid(Texto, 1, 6) = "|C470|" Then
                            ContaC470 = ContaC470 + 1
                            GravaArquivo(Arquivo, Texto)
                            Continue Do
                        End If

                        '490.01
                        If Mid(Texto, 1, 6) = "|C490|" Then
                            ' Any tag not listed above falls through to Loop and is not written.
                            ContaC490 = ContaC490 + 1
                            GravaArquivo(Arquivo, Texto)
                        End If

                    Loop

                End Using

            End If

        Catch ex As Exception
            UnirSPED = False
        End Try

    End Function

#End Region

#Region " BLOCO 1 - OUTRAS INFORMALÇÕES "

    ''' <summary>
    ''' Movimento defaults to "0". It is written as given, whatever its value.
    ''' </summary>
    Public Function Registro_1001(Optional ByVal Movimento As String = "0") As Boolean Implements SPED_FI.Registro_1001

        'REGISTRO 1001 : ABERTURA DO BLOCO 1
        'Este registro é o abertura do Bloco 1.

        '0 - ATENÇÃO FAZ PARTE DO BLOCO 1

        Try

            'verificar
            If Not Movimento = "0" And Not Movimento = "1" Then
                ' This only warns. Execution continues and the record is still written with the
                ' value supplied.
                MsgBox("Erro IND. DE MOVIMENTO BLOCO 0000...!!!" & Chr(13) &
                       Chr(13) &
                       "Você deverá informar o campo corretamente.", MsgBoxStyle.Critical, "TalroLio")
            End If

            Texto = "|1001|"
            Texto = Texto & Movimento & "|"

            GravaArquivo(Arquivo, Texto)

            ' Conta1001 is a block 1 counter. The C990 total does not include it.
            Conta1001 = Conta1001 + 1

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1001: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Every flag defaults to "N", so a call with no arguments writes nine "N" fields after the
    ''' tag.
    ''' </summary>
    Public Function Registro_1010(Optional ByVal AverbacaoExporta As String = "N", _
                                  Optional ByVal CreditoICMS As String = "N", _
                                  Optional ByVal VarejoCombustivel As String = "N", _
                                  Optional ByVal UsinaAcucar As String = "N", _
                                  Optional ByVal RegObrigatorio As String = "N", _
                                  Optional ByVal DistribuidoraEnergia As String = "N", _
                                  Optional ByVal VendaCartao As String = "N", _
                                  Optional ByVal DocumentoFiscal As String = "N", _
                                  Optional ByVal TransporteAereo As String = "N") As Boolean Implements SPED_FI.Registro_1010

        'CAMPO 02 - REG !: EXISTE TEXTO
        'CAMPO 03 - IND_EXP: TEXTO 1
        'CAMPO 04 - IND_CCRF: TEXTO 1
        'CAMPO 05 - IND_COMB: TEXTO 1
        'CAMPO 06 - IND_USINA: TEXTO 1
        'CAMPO 07 - IND_VA: TEXTO 1
        'CAMPO 08 - IND_EE: TEXTO 1
        'CAMPO 09 - IND_CART: TEXTO 1
        'CAMPO 10 - IND_FORM: TEXTO 1
        'CAMPO 11 - IND_AER: TEXTO 1

        '0 - ATENÇÃO FAZ PARTE DO BLOCO 1

        Try

            '02
            Texto = "|1010|"
            '03
            Texto = Texto & AverbacaoExporta & "|"
            '04
            Texto = Texto & CreditoICMS & "|"
            '05
            Texto = Texto & VarejoCombustivel & "|"
            '06
            Texto = Texto & UsinaAcucar & "|"
            '07
            Texto = Texto & RegObrigatorio & "|"
            '08
            Texto = Texto & DistribuidoraEnergia & "|"
            '09
            Texto = Texto & VendaCartao & "|"
            '10
            Texto = Texto & DocumentoFiscal & "|"
            '11
            Texto = Texto & TransporteAereo & "|"

            GravaArquivo(Arquivo, Texto)

            ' Counted only after the write succeeds, like the other records in this block.
            Conta1010 = Conta1010 + 1

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1010: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' All three fields default to empty. NUM_PROC and IND_NAT_ACAO are written without any check.
    ''' </summary>
    Public Function Registro_1020(Optional ByVal NUM_PROC As String = "",
                                  Optional ByVal IND_NAT_ACAO As String = "",
                                  Optional ByVal DT_DEC_ADM As String = "") As Boolean Implements SPED_FI.Registro_1020

        '0 - ATENÇÃO FAZ PARTE DO BLOCO 1

        Try

            '02
            Texto = "|1020|"
            '03 ..
            Texto = Texto & NUM_PROC & "|"
            '04 ..
            Texto = Texto & IND_NAT_ACAO & "|"
            '05 ..
            Texto = Texto & DataSPED(DT_DEC_ADM, "ddMMyyyy") & "|"

            GravaArquivo(Arquivo, Texto)

            Conta1020 = Conta1020 + 1

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1020: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function
    ''' <summary>
    ''' VL_CRED_APU, VL_TOT_CRED_APU, VL_CRED_DESC_PA_ANT and SD_CRED_DISP_EFD go through CDbl with
    ''' no empty check. With their "" defaults, CDbl throws, the message is shown, and the whole
    ''' 1100 line is skipped and not counted.
    ''' </summary>
    Public Function Registro_1100(Optional ByVal PER_APU_CRED As String = "",
                                  Optional ByVal ORIG_CRED As String = "",
                                  Optional ByVal CNPJ_SUC As String = "",
                                  Optional ByVal COD_CRED As String = "",
                                  Optional ByVal VL_CRED_APU As String = "",
                                  Optional ByVal VL_CRED_EXT_APU As String = "",
                                  Optional ByVal VL_TOT_CRED_APU As String = "",
                                  Optional ByVal VL_CRED_DESC_PA_ANT As String = "",
                                  Optional ByVal VL_CRED_PER_PA_ANT As String = "",
                                  Optional ByVal VL_CRED_DCOMP_PA_ANT As String = "",
                                  Optional ByVal SD_CRED_DISP_EFD As String = "",
                                  Optional ByVal VL_CRED_DESC_EFD As String = "",
                                  Optional ByVal VL_CRED_PER_EFD As String = "",
                                  Optional ByVal VL_CRED_DCOMP_EDF As String = "",
                                  Optional ByVal VL_CRED_TRANS As String = "",
                                  Optional ByVal VL_CRED_OUT As String = "",
                                  Optional ByVal SLD_CRED_FIM As String = "") As Boolean Implements SPED_FI.Registro_1100

        '0 - ATENÇÃO FAZ PARTE DO BLOCO 1

        Try

            '02
            Texto = "|1100|"
            '03  03 - PER_APU_CRED: Texto (6)  Período de apuração dos créditos de PIS/Pasep: ano e mês do período de apuração dos créditos 
            Texto = Texto & PER_APU_CRED & "|"
            '04  04 - ORIG_CRED: Texto (1)  Origem do crédito: 
            'Preencher com “1” se origem “Operações no Mercado Interno, sujeitas a alíquotas diferenciadas”, “2” se as demais origens. 
            'Codificação 1 – Operações no Mercado Interno, sujeitas a alíquotas diferenciadas, ou seja, originário dos
            'documentos com códigos de situação tributária iniciados por 2 ou igual a 99.
            'Codificação 2 - as demais origens
            Texto = Texto & ORIG_CRED & "|"
            '05  05 - CNPJ_SUC: Texto (14)  Informar o número de inscrição no CNPJ da empresa que encerrou suas atividades, 
            '                               mediante incorporação, fusão ou cisão, só deve ser informado quando os créditos 
            '                               foram apurados por essa empresa
            Texto = Texto & CNPJ_SUC & "|"
            '06  06 - COD_CRED: Texto (3)  Código do tipo de crédito (Tabela 4.3.7 – Tabela Código do Tipo de Crédito – Anexo)
            Texto = Texto & COD_CRED & "|"
            '07  07 - VL_CRED_APU: Numérico (19:2)  Valor do crédito apurado no próprio período
            Texto = Texto & Format(CDbl(VL_CRED_APU), "0.00") & "|"
            '08  08 - VL_CRED_EXT_APU: Numérico (19:2)  Valor do crédito extemporâneo do período de apuração, 
            '                                           oriundo do M210 e M600 das versões do SPED anteriores a esta, 
            '                                           conforme opção do art. 8º da IN RFB nº 1.252/2012. 
            '                                           Valor constante da PER/DCOMP ou da EFD relativas ao mesmo período. 
            '                                           Preenchimento obrigatório caso tenha havido opção por M210 e 
            '                                           M600 no período de apuração
            If VL_CRED_EXT_APU.Length > 0 Then
                ' The optional value fields follow one pattern: an empty string leaves the field
                ' empty, anything else is converted and given two decimals. A value passed as
                ' Nothing would throw on .Length.
                Texto = Texto & Format(CDbl(VL_CRED_EXT_APU), "0.00") & "|"
            Else
                ' Appending only "|" keeps the field position, so later fields stay in their
                ' columns.
                Texto = Texto & "|"
            End If
            '09  09 - VL_TOT_CRED_APU: Numérico (19:2)  Valor total do crédito apurado no período de apuração (09 = 07 + 08)
            Texto = Texto & Format(CDbl(VL_TOT_CRED_APU), "0.00") & "|"
            '10  10 - VL_CRED_DESC_PA_ANT: Numérico (19:2)  Valor do crédito descontado, até o mês, tanto o da EFD como, 
            '                                               se houver, o da(s) PER(s)/DCOMP(s) (não integralizada(s) ou 
            '                                               não(s) detectadas(s) pelo PVA no período de apuração) 
            '                                               vinculada(s) ao(s) crédito(s) do próprio período para pagar o 
            '                                               principal ou os juros relativos a outro(s) PA (10=07+ 08 – 14 - 16 – 18)
            Texto = Texto & Format(CDbl(VL_CRED_DESC_PA_ANT), "0.00") & "|"
            '11  11 - VL_CRED_PER_PA_ANT: Numérico (19:2)  Valor do crédito pedido em restituição no próprio PA (11 = 07 + 08 – 14 – 16 – 17) 
            '                                              constante das declarações DACON e DIPJ
            If VL_CRED_PER_PA_ANT.Length > 0 Then
                ' CDbl and Format follow the current culture. Under pt-BR, "1234,5" becomes
                ' "1234,50", and the decimal separator in the output is a comma.
                Texto = Texto & Format(CDbl(VL_CRED_PER_PA_ANT), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            '12  12 - VL_CRED_DCOMP_PA_ANT: Numérico (19:2)  Valor do crédito utilizado em PER(s)/DCOMP(s) no próprio PA (12 = 07 + 08 – 15 - 16) 
            If VL_CRED_DCOMP_PA_ANT.Length > 0 Then
                ' Text that is not a number throws in CDbl. The record is then lost, not written
                ' with an empty field.
                Texto = Texto & Format(CDbl(VL_CRED_DCOMP_PA_ANT), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            '13  13 - SD_CRED_DISP_EFD: Numérico (19:2)  
            Texto = Texto & Format(CDbl(SD_CRED_DISP_EFD), "0.00") & "|"

            '14  14 - VL_CRED_DESC_EFD: Numérico (19:2)  Valor do crédito descontado do(s) DACON de PA subsequente 
            '                                           (caso PA subsequente para esta apuração de crédito) na EFD
            If VL_CRED_DESC_EFD.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_CRED_DESC_EFD), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            '15  15 - VL_CRED_PER_EFD: Numérico (19:2)  Valor do crédito constante de PER do PA subsequente (não detectada pelo PVA)
            If VL_CRED_PER_EFD.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_CRED_PER_EFD), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            '16  16 - VL_CRED_DCOMP_EDF: Numérico (19:2)  Valor do crédito constante de DCOMP do PA subsequente, não detectada pelo PVA
            If VL_CRED_DCOMP_EDF.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_CRED_DCOMP_EDF), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            '17  17 - VL_CRED_TRANS: Numérico (19:2)  Valor do crédito transferido para empresa sucessora, nas hipóteses legais, com base no ‘valor do saldo de crédito disponível na escrita’ (hipóteses previstas no art. 39 da IN SRFB nº 1.252/2012) 
            If VL_CRED_TRANS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_CRED_TRANS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            '18  18 - VL_CRED_OUT: Numérico (19:2)  Valor do crédito vinculado à outra hipótese não prevista (valor de conferência com o controle da nota). 
            '                       (É possível o preenchimento caso haja o interesse econômico de verificar o valor de créditos vinculados a outras hipóteses 
            '                       não previstas aqui, com base no controle da nota).
            If VL_CRED_OUT.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_CRED_OUT), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            '19  19 - SLD_CRED_FIM: Numérico (19:2)   Saldo de crédito a ser utilizado nos próximos períodos de apuração. (Parcela passível de ressarcimento após vinte e 
            '                       quatro meses para exportador e/ou empresa que realize aquisições de  bens de capital)
            Texto = Texto & SLD_CRED_FIM & "|"

            ' The order of appends above fixes the field order of the record, from 02 to 19.
            ' SLD_CRED_FIM is appended as given, without the two-decimal formatting.
            GravaArquivo(Arquivo, Texto)

            ' Only reached when every conversion above succeeded.
            Conta1100 = Conta1100 + 1

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1100: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function
    ''' <summary>
    ''' VL_OPER, VL_BC_PIS, AliquotaPIS and VL_PIS go through CDbl unconditionally. With their ""
    ''' defaults the call throws, and nothing is written or counted.
    ''' </summary>
    Public Function Registro_1101(Optional ByVal COD_PART As String = "",
                                  Optional ByVal COD_ITEM As String = "",
                                  Optional ByVal COD_MOD As String = "",
                                  Optional ByVal SER As String = "",
                                  Optional ByVal SUB_SER As String = "",
                                  Optional ByVal NUM_DOC As String = "",
                                  Optional ByVal DT_OPER As String = "",
                                  Optional ByVal CHV_NFE As String = "",
                                  Optional ByVal VL_OPER As String = "",
                                  Optional ByVal CFOP As String = "",
                                  Optional ByVal NAT_BC_CRED As String = "",
                                  Optional ByVal IND_ORIG_CRED As String = "",
                                  Optional ByVal CstPIS As String = "",
                                  Optional ByVal VL_BC_PIS As String = "",
                                  Optional ByVal AliquotaPIS As String = "",
                                  Optional ByVal VL_PIS As String = "",
                                  Optional ByVal COD_CTA As String = "",
                                  Optional ByVal COD_CCUS As String = "",
                                  Optional ByVal DESC_COMPL As String = "",
                                  Optional ByVal PER_ESCRIT As String = "",
                                  Optional ByVal CNPJ As String = "") As Boolean Implements SPED_FI.Registro_1101

        '0 - ATENÇÃO FAZ PARTE DO BLOCO 1

        Try

            '02
            Texto = "|1101|"
            '03
            Texto = Texto & COD_PART & "|"
            '04 
            Texto = Texto & COD_ITEM & "|"
            '05 
            Texto = Texto & COD_MOD & "|"
            '06 
            Texto = Texto & SER & "|"
            '07 
            Texto = Texto & SUB_SER & "|"
            '08 
            Texto = Texto & NUM_DOC & "|"
            '09 
            Texto = Texto & DataSPED(DT_OPER, "ddMMyyyy") & "|"
            '10 
            Texto = Texto & CHV_NFE & "|"
            '11 
            Texto = Texto & Format(CDbl(VL_OPER), "0.00") & "|"
            '12 
            Texto = Texto & CFOP & "|"
            '13 
            Texto = Texto & NAT_BC_CRED & "|"
            '14 
            Texto = Texto & IND_ORIG_CRED & "|"
            '15 
            Texto = Texto & CstPIS.ToString.PadLeft(2, "0"c) & "|"
            '16 
            Texto = Texto & Format(CDbl(VL_BC_PIS), "0.00") & "|"
            '17 
            Texto = Texto & Format(CDbl(AliquotaPIS), "0.00") & "|"
            '18 
            Texto = Texto & Format(CDbl(VL_PIS), "0.00") & "|"
            '19 
            Texto = Texto & COD_CTA & "|"
            '20 
            Texto = Texto & COD_CCUS & "|"
            '21 
            Texto = Texto & DESC_COMPL & "|"
            '22 
            Texto = Texto & PER_ESCRIT & "|"
            '23 
            Texto = Texto & CNPJ & "|"

            ' CstPIS is padded to two characters with a leading zero, so "1" becomes "01". Longer
            ' values are left unchanged. AliquotaPIS is also cut to two decimals here: 1.65 stays
            ' "1,65" under pt-BR, but 0.7600 becomes "0,76".
            GravaArquivo(Arquivo, Texto)

            ' Counted after the write, so a failure in any conversion leaves the count unchanged.
            Conta1101 = Conta1101 + 1

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1101: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function
    ''' <summary>
    ''' All three values are written exactly as given, with no numeric conversion or decimal
    ''' formatting. Callers must pass them already formatted.
    ''' </summary>
    Public Function Registro_1102(Optional ByVal VL_CRED_PIS_TRIB_MI As String = "",
                                  Optional ByVal VL_CRED_PIS_NT_MI As String = "",
                                  Optional ByVal VL_CRED_PIS_EXP As String = "") As Boolean Implements SPED_FI.Registro_1102

        '0 - ATENÇÃO FAZ PARTE DO BLOCO 1

        Try

            '02
            Texto = "|1102|"
            '03
            Texto = Texto & VL_CRED_PIS_TRIB_MI & "|"
            '04 
            Texto = Texto & VL_CRED_PIS_NT_MI & "|"
            '05 
            Texto = Texto & VL_CRED_PIS_EXP & "|"

            GravaArquivo(Arquivo, Texto)

            ' Counted only when GravaArquivo returned without an error.
            Conta1102 = Conta1102 + 1

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1102: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

#End Region

End Class
