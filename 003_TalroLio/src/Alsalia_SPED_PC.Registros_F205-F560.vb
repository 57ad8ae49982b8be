Option Strict Off
Option Explicit On

Partial Public Class Alsalia_SPED_PC
    Inherits Alsalia_Funcao
    Implements SPED_PC

    ''' <summary>
    ''' Builds and appends one F205 line from string inputs. Failures are reported in a message box
    ''' and not raised. The return value is never assigned, so callers always get False and cannot
    ''' use it to tell whether the line was written.
    ''' </summary>
    Public Function Registro_F205(Optional ByVal VL_CUS_INC_AC As String = "", Optional ByVal VL_CUS_INC_PER_ESC As String = "", Optional ByVal VL_CUS_INC_ACUM As String = "", Optional ByVal VL_EXC_BC_CUS_INC_ACUM As String = "", Optional ByVal VL_BC_CUS_INC As String = "", Optional ByVal CstPIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_CRED_PIS_ACUM As String = "", Optional ByVal VL_CRED_PIS_DESC_ANT As String = "", Optional ByVal VL_CRED_PIS_DESC As String = "", Optional ByVal VL_CRED_PIS_DESC_FUT As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_CRED_COFINS_ACUM As String = "", Optional ByVal VL_CRED_COFINS_DESC_ANT As String = "", Optional ByVal VL_CRED_COFINS_DESC As String = "", Optional ByVal VL_CRED_COFINS_DESC_FUT As String = "") As Boolean Implements SPED_PC.Registro_F205

        Try

            '        |F205|Vl. Acumulado de Custos Incorridos no Período de Apuração|Vl. Acumulado de Custos Incorridos no Período de Apuração|Vl. Total dos Custos Incorridos|Vl. Exclusão da Base de Cálculo|Vl. Base de Cálculo das Contribuições|CST PIS|Alíquota do PIS (em percentual)|
            '|{Valor Total do Cálculo do Crédito Decorrente de Custos Incorridos do PIS no Período de Apuação}|Valor Total do Cálculo do Crédito Decorrente de Custos Incorridos e não Aproveitado de Períodos Anteriores do PIS|Valor Total Descontado do Cálculo do Crédito do PIS|Valor Total do Crédito do PIS a Ser Descontado em Períodos Futuros|CST COFINS|Alíquota da COFINS|
            '|Valor Total do Cálculo do Crédito Decorrente de Custos Incorridos da COFINS no Período de Apuação|Valor Total do Cálculo do Crédito Decorrente de Custos Incorridos e não Aproveitado de Períodos Anteriores da COFINS|Valor Total Descontado do Cálculo do Crédito da COFINS|Valor Total do Crédito da COFINS a Ser Descontado em Períodos Futuros|
            Texto = "|F205|"
            ' CDbl parses with the current culture, so decimal separators in the inputs must match
            ' it. The "0.00" format rounds to two places with no grouping; with a dot culture,
            ' 7.8787 becomes 7.88 and 1651.45 stays 1651.45. CDbl throws on an empty string, so
            ' every amount without a length check must be passed. That exception skips both the
            ' write and the counter.
            Texto += Format(CDbl(VL_CUS_INC_AC), "0.00") & "|"
            Texto += Format(CDbl(VL_CUS_INC_PER_ESC), "0.00") & "|"
            Texto += Format(CDbl(VL_CUS_INC_ACUM), "0.00") & "|"
            Texto += Format(CDbl(VL_EXC_BC_CUS_INC_ACUM), "0.00") & "|"
            Texto += Format(CDbl(VL_BC_CUS_INC), "0.00") & "|"
            ' PadLeft only widens, so "1" becomes "01", "50" is unchanged and longer codes are not
            ' cut. An empty CST becomes "00" rather than an empty field.
            Texto += CstPIS.ToString.PadLeft(2, "0") & "|"
            ' The rate may be empty. The field is then left blank, but its separator is still
            ' written so the later columns keep their positions.
            If AliquotaPIS.Length > 0 Then
                Texto += Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto += "|"
            End If
            Texto += Format(CDbl(VL_CRED_PIS_ACUM), "0.00") & "|"
            Texto += Format(CDbl(VL_CRED_PIS_DESC_ANT), "0.00") & "|"
            Texto += Format(CDbl(VL_CRED_PIS_DESC), "0.00") & "|"
            Texto += Format(CDbl(VL_CRED_PIS_DESC_FUT), "0.00") & "|"
            Texto += CstCOFINS.ToString.PadLeft(2, "0") & "|"
            If AliquotaCOFINS.Length > 0 Then
                Texto += Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Else
                Texto += "|"
            End If
            Texto += Format(CDbl(VL_CRED_COFINS_ACUM), "0.00") & "|"
            Texto += Format(CDbl(VL_CRED_COFINS_DESC_ANT), "0.00") & "|"
            Texto += Format(CDbl(VL_CRED_COFINS_DESC), "0.00") & "|"
            Texto += Format(CDbl(VL_CRED_COFINS_DESC_FUT), "0.00") & "|"
            ' Texto is a class field that every record call rebuilds from its tag. It is written
            ' only once fully built, so a failure part way leaves no partial line in the file.
            GravaArquivo(Arquivo, Texto)
            ' The counter goes up only after GravaArquivo returns without throwing, so the
            ' per-type totals match the lines written.
            ContaF205 += 1
            Return True
        Catch ex As Exception
            ' Inside Catch, Err holds the number and description of the caught exception. Nothing
            ' is rethrown, so the caller goes on to its next record.
            MsgBox("Erro no sistema Função Registro F205: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Builds and appends one F210 line. Only the two rates may be empty; every other amount must
    ''' parse with CDbl, or the record is dropped after the message.
    ''' </summary>
    Public Function Registro_F210(Optional ByVal VL_CUS_ORC As String = "", Optional ByVal VL_EXC As String = "", Optional ByVal VL_CUS_ORC_AJU As String = "", Optional ByVal VL_BC_CRED As String = "", Optional ByVal CstPIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_CRED_PIS_UTIL As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_CRED_COFINS_UTIL As String = "") As Boolean Implements SPED_PC.Registro_F210

        Try

            '|F210|Vl. Total dos Custos da Atividade ou Obra no Período de Apuração segundo o competência do regime de Caixa|Vl. Total das Exclusões da Base de Cálculo do Crédito|Valor Total Ajustado do Custo Orçado|Vl. Base de Cálculo do Crédito|CST PIS|Alíquota da Contribuição do PIS|Vl. Total de Crédito de PIS Utilizado na Atividade ou Obra|CST COFINS|Alíquota da Contribuição da COFINS|Vl. Total de Crédito de COFINS Utilizado na Atividade ou Obra|
            '|[1] |03.0|1,651.45|888.8|300.0|1.01|3|4,95|01|1,65|18|2,97|

            Texto = "|F210|"
            Texto += Format(CDbl(VL_CUS_ORC), "0.00") & "|"
            Texto += Format(CDbl(VL_EXC), "0.00") & "|"
            Texto += Format(CDbl(VL_CUS_ORC_AJU), "0.00") & "|"
            Texto += Format(CDbl(VL_BC_CRED), "0.00") & "|"
            Texto += CstPIS.ToString.PadLeft(2, "0") & "|"
            If AliquotaPIS.Length > 0 Then
                Texto += Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto += "|"
            End If
            Texto += Format(CDbl(VL_CRED_PIS_UTIL), "0.00") & "|"
            Texto += CstCOFINS.ToString.PadLeft(2, "0") & "|"
            If AliquotaCOFINS.Length > 0 Then
                Texto += Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Else
                Texto += "|"
            End If
            Texto += Format(CDbl(VL_CRED_COFINS_UTIL), "0.00") & "|"
            GravaArquivo(Arquivo, Texto)
            ContaF210 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F210: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Both values are written exactly as given. As in F509, F519 and F559, IND_PROC is not
    ''' padded, so "9" stays "9".
    ''' </summary>
    Public Function Registro_F211(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_PC.Registro_F211

        Try

            '|F211|Número do Processo|Indicador da Origem do Processo|
            '|F211|150000000123|9|
            Texto = "|F211|"
            ' Neither value is checked for "|". One inside NUM_PROC would split it into an extra
            ' field and shift the rest of the line.
            Texto += NUM_PROC & "|"
            Texto += IND_PROC & "|"
            GravaArquivo(Arquivo, Texto)
            ContaF211 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F211: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Builds and appends one F500 cash-basis line. The two rates are optional; every other amount
    ''' must parse.
    ''' </summary>
    Public Function Registro_F500(Optional ByVal VL_REC_CAIXA As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_DESC_PIS As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal VL_DESC_COFINS As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_MOD As String = "", Optional ByVal CFOP As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal INFO_COMPL As String = "") As Boolean Implements SPED_PC.Registro_F500

        Try

            '|F500|Vl. Rec. Bruta Cum. com Exigibilidade no Per.|CST PIS|Vl. Desc. PIS no Período|Vl. da BC PIS|Aliq. PIS (em perc.)|Vl. do PIS Apurado no Regime Caixa|CST COFINS|Vl. Desc. COFINS no Período None|
            'Vl. da BC COFINS|Aliq. COFINS (em perc.)|Vl. do COFINS Apurado no Regime Caixa|Cód. Modelo Doc. Fiscal|CFOP None|Cód. Conta Analítica|Informações Complementares|
            '|1,651.45|04|honorários;|888.8|0.65|5.78|06|19|888.8|7.6|6756.9|||

            Texto = "|F500|"
            Texto += Format(CDbl(VL_REC_CAIXA), "0.00") & "|"
            Texto += CstPIS.ToString.PadLeft(2, "0") & "|"
            Texto += Format(CDbl(VL_DESC_PIS), "0.00") & "|"
            Texto += Format(CDbl(VL_BC_PIS), "0.00") & "|"
            If AliquotaPIS.Length > 0 Then
                Texto += Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto += "|"
            End If
            Texto += Format(CDbl(VL_PIS), "0.00") & "|"
            Texto += CstCOFINS.ToString.PadLeft(2, "0") & "|"
            Texto += Format(CDbl(VL_DESC_COFINS), "0.00") & "|"
            Texto += Format(CDbl(VL_BC_COFINS), "0.00") & "|"
            If AliquotaCOFINS.Length > 0 Then
                Texto += Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Else
                Texto += "|"
            End If
            Texto += Format(CDbl(VL_COFINS), "0.00") & "|"
            ' COD_MOD gets the same two-digit padding as the CSTs, so an empty model code is
            ' written as "00", not as a blank field.
            Texto += COD_MOD.ToString.PadLeft(2, "0") & "|"
            ' CFOP, COD_CTA and INFO_COMPL are copied verbatim and may be empty. They must not
            ' contain "|" or a line break, or the record would no longer split into the expected
            ' fields.
            Texto += CFOP & "|"
            Texto += COD_CTA & "|"
            Texto += INFO_COMPL & "|"
            GravaArquivo(Arquivo, Texto)
            ContaF500 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F500: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Builds and appends one F509 line. IND_PROC is written as given, so "1" stays "1".
    ''' </summary>
    Public Function Registro_F509(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_PC.Registro_F509

        Try

            '|F509|Número do Processo|Indicador da Origem do Processo|
            '|F509|150000000923|1|

            Texto = "|F509|"
            Texto += NUM_PROC & "|"
            Texto += IND_PROC & "|"
            GravaArquivo(Arquivo, Texto)
            ContaF509 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F509: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Builds and appends one F510 line. Unlike F560, the rates per unit have no length check here,
    ''' so both must be supplied or CDbl throws and the line is not written.
    ''' </summary>
    Public Function Registro_F510(Optional ByVal VL_REC_CAIXA As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_DESC_PIS As String = "", Optional ByVal QUANT_BC_PIS As String = "", Optional ByVal AliquotaPIS_QUANT As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal VL_DESC_COFINS As String = "", Optional ByVal QUANT_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS_QUANT As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_MOD As String = "", Optional ByVal CFOP As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal INFO_COMPL As String = "") As Boolean Implements SPED_PC.Registro_F510

        Try

            '|F510|Vl. da Rec. Bruta por Unidade de Produto|CST PIS|Vl. Desc. PIS no Período|
            'Quant. Base Calc. PIS|Aliq. PIS (R$)|Vl. do PIS Apurado no Regime Caixa|CST COFINS|
            'Vl. Desc. COFINS no Período None|Quant. da BC COFINS|Aliq. COFINS (R$)|
            'Vl. do COFINS Apurado no Regime Caixa|
            'Cód. Modelo Doc. Fiscal|CFOP|Cód. Conta Analítica|Informações Complementares|
            '|1,651.45|06|4.95|0.05|2.00|19|888.95|18|2.97|0.05|2.00|17|888.95|


            Texto = "|F510|"
            Texto += Format(CDbl(VL_REC_CAIXA), "0.00") & "|"
            Texto += CstPIS.ToString.PadLeft(2, "0") & "|"
            Texto += Format(CDbl(VL_DESC_PIS), "0.00") & "|"
            ' Quantities keep three decimals and per-unit rates four, unlike money amounts.
            Texto += Format(CDbl(QUANT_BC_PIS), "0.000") & "|"
            Texto += Format(CDbl(AliquotaPIS_QUANT), "0.0000") & "|"
            Texto += Format(CDbl(VL_PIS), "0.00") & "|"
            Texto += CstCOFINS.ToString.PadLeft(2, "0") & "|"
            Texto += Format(CDbl(VL_DESC_COFINS), "0.00") & "|"
            Texto += Format(CDbl(QUANT_BC_COFINS), "0.000") & "|"
            Texto += Format(CDbl(AliquotaCOFINS_QUANT), "0.0000") & "|"
            Texto += Format(CDbl(VL_COFINS), "0.00") & "|"
            Texto += COD_MOD.ToString.PadLeft(2, "0") & "|"
            Texto += CFOP & "|"
            Texto += COD_CTA & "|"
            Texto += INFO_COMPL & "|"
            GravaArquivo(Arquivo, Texto)
            ContaF510 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F510: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Builds and appends one F519 line, with IND_PROC written as given as in F509.
    ''' </summary>
    Public Function Registro_F519(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_PC.Registro_F519

        Try

            '|F519|Número do Processo|Indicador da Origem do Processo|
            '|F519|926452365|1|
            Texto = "|F519|"
            Texto += NUM_PROC & "|"
            Texto += IND_PROC & "|"
            GravaArquivo(Arquivo, Texto)
            ContaF519 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F519: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Builds and appends one F525 line. Only VL_REC and VL_REC_DET are parsed as numbers.
    ''' CNPJ_CPF, NUM_DOC, COD_ITEM, INFO_COMPL and COD_CTA are copied as given, and an empty one
    ''' yields a blank field.
    ''' </summary>
    Public Function Registro_F525(Optional ByVal VL_REC As String = "", Optional ByVal IND_REC As String = "", Optional ByVal CNPJ_CPF As String = "", Optional ByVal NUM_DOC As String = "", Optional ByVal COD_ITEM As String = "", Optional ByVal VL_REC_DET As String = "", Optional ByVal CstPIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal INFO_COMPL As String = "", Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_PC.Registro_F525

        Try

            '|F525|Valor Total do Rendimento Apropriado|Indicador do Tipo do Rendimento|CNPJ / CPF da Fonte Pagadora|
            'Número do Documento|Código do Item|Valor Rendimentos, Ganhos de Capital e Operações
            'de Mercado|CST PIS|CST COFINS|Informações Complementares|Cód. Conta Analítica|
            '|0.65|7|19999999000109||1.1|0.65|01|01|Rendimento a homologar;|1.01.01.01.01|

            Texto = "|F525|"
            Texto += Format(CDbl(VL_REC), "0.00") & "|"
            ' The indicator is padded like a CST, so "7" becomes "07".
            Texto += IND_REC.ToString.PadLeft(2, "0") & "|"
            Texto += CNPJ_CPF & "|"
            Texto += NUM_DOC & "|"
            Texto += COD_ITEM & "|"
            Texto += Format(CDbl(VL_REC_DET), "0.00") & "|"
            Texto += CstPIS.ToString.PadLeft(2, "0") & "|"
            Texto += CstCOFINS.ToString.PadLeft(2, "0") & "|"
            Texto += INFO_COMPL & "|"
            Texto += COD_CTA & "|"
            GravaArquivo(Arquivo, Texto)
            ContaF525 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F525: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Builds and appends one F550 accrual-basis line. Besides the rates, VL_PIS and VL_COFINS may
    ''' also be empty here. The discounts, the bases and VL_REC_COMP must still parse.
    ''' </summary>
    Public Function Registro_F550(Optional ByVal VL_REC_COMP As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_DESC_PIS As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal VL_DESC_COFINS As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_MOD As String = "", Optional ByVal CFOP As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal INFO_COMPL As String = "") As Boolean Implements SPED_PC.Registro_F550

        Try

            '|F550|Vl. Rec. Bruta Cum. com Exigibilidade Compt.|CST PIS|Vl. Desc. PIS no Per.|Vl. da BC PIS|Aliq. PIS (em perc.)|Vl. do PIS Apurado no Regime Compt.|CST COFINS|Vl. Desc. COFINS no Per.|
            'Vl. da BC COFINS|Aliq. COFINS (em perc.)|Vl. do COFINS Apurado no Regime Compt.|Cód. Modelo Doc. Fiscal|CFOP|Cód. Conta Analítica|Informações Complementares|
            '|1.65|04|7.8787|888.8|0.65|5.78|05|18|888.8|7.6|56.789||1007777|

            Texto = "|F550|"
            Texto += Format(CDbl(VL_REC_COMP), "0.00") & "|"
            Texto += CstPIS.ToString.PadLeft(2, "0") & "|"
            Texto += Format(CDbl(VL_DESC_PIS), "0.00") & "|"
            Texto += Format(CDbl(VL_BC_PIS), "0.00") & "|"
            If AliquotaPIS.Length > 0 Then
                Texto += Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto += "|"
            End If
            ' An empty PIS amount keeps its separator, so the COFINS fields that follow stay in
            ' their columns.
            If VL_PIS.Length > 0 Then
                Texto += Format(CDbl(VL_PIS), "0.00") & "|"
            Else
                Texto += "|"
            End If
            Texto += CstCOFINS.ToString.PadLeft(2, "0") & "|"
            Texto += Format(CDbl(VL_DESC_COFINS), "0.00") & "|"
            Texto += Format(CDbl(VL_BC_COFINS), "0.00") & "|"
            If AliquotaCOFINS.Length > 0 Then
                Texto += Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Else
                Texto += "|"
            End If
            If VL_COFINS.Length > 0 Then
                Texto += Format(CDbl(VL_COFINS), "0.00") & "|"
            Else
                Texto += "|"
            End If
            Texto += COD_MOD.ToString.PadLeft(2, "0") & "|"
            Texto += CFOP & "|"
            Texto += COD_CTA & "|"
            Texto += INFO_COMPL & "|"
            GravaArquivo(Arquivo, Texto)
            ContaF550 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F550: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Builds and appends one F559 line, with IND_PROC written as given.
    ''' </summary>
    Public Function Registro_F559(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_PC.Registro_F559

        Try

            '|F559|Número do Processo|Indicador da Origem do Processo|
            '|F559|15002354878|1|
            Texto = "|F559|"
            Texto += NUM_PROC & "|"
            Texto += IND_PROC & "|"
            GravaArquivo(Arquivo, Texto)
            ContaF559 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F559: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Builds and appends one F560 line. Here the rates per unit may be empty, but the quantities,
    ''' discounts and amounts must parse.
    ''' </summary>
    Public Function Registro_F560(Optional ByVal VL_REC_COM As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_DESC_PIS As String = "", Optional ByVal QUANT_BC_PIS As String = "", Optional ByVal AliquotaPIS_QUANT As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal VL_DESC_COFINS As String = "", Optional ByVal QUANT_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS_QUANT As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_MOD As String = "", Optional ByVal CFOP As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal INFO_COMPL As String = "") As Boolean Implements SPED_PC.Registro_F560

        Try

            '|F560|Vl. da Rec. Bruta por Unidade de Produto|CST PIS|Vl. Desc. PIS no Per.|Quant. Base Calc. PIS|
            'Aliq. PIS (R$)|Vl. do PIS Apurado no Regime Compt.|CST COFINS|Vl. Desc. COFINS no Per.|
            'Quant. da BC COFINS|Aliq. COFINS (R$)|Vl. do COFINS Apurado no Regime Compt.|Cód. Modelo Doc. Fiscal|CFOP|Cód. Conta Analítica|
            'Informações Complementares|9903.45|01|1.65|0.03|2.00|1|888.88|01|1.65|0.04|2.05|5|765.98|55|5102|1007777|

            Texto = "|F560|"
            Texto += Format(CDbl(VL_REC_COM), "0.00") & "|"
            Texto += CstPIS.ToString.PadLeft(2, "0") & "|"
            Texto += Format(CDbl(VL_DESC_PIS), "0.00") & "|"
            Texto += Format(CDbl(QUANT_BC_PIS), "0.000") & "|"
            If AliquotaPIS_QUANT.Length > 0 Then
                Texto += Format(CDbl(AliquotaPIS_QUANT), "0.0000") & "|"
            Else
                Texto += "|"
            End If
            Texto += Format(CDbl(VL_PIS), "0.00") & "|"
            Texto += CstCOFINS.ToString.PadLeft(2, "0") & "|"
            Texto += Format(CDbl(VL_DESC_COFINS), "0.00") & "|"
            Texto += Format(CDbl(QUANT_BC_COFINS), "0.000") & "|"
            If AliquotaCOFINS_QUANT.Length > 0 Then
                Texto += Format(CDbl(AliquotaCOFINS_QUANT), "0.0000") & "|"
            Else
                Texto += "|"
            End If
            Texto += Format(CDbl(VL_COFINS), "0.00") & "|"
            Texto += COD_MOD.ToString.PadLeft(2, "0") & "|"
            Texto += CFOP & "|"
            Texto += COD_CTA & "|"
            Texto += INFO_COMPL & "|"
            GravaArquivo(Arquivo, Texto)
            ContaF560 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F560: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function
End Class
