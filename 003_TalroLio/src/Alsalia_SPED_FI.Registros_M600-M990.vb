' Writes the PIS/PASEP contribution registers of block M (M600 to M810) and the block-closing M990
' line as pipe-delimited text lines. Each Registro_ function rebuilds the shared Texto field from
' its arguments, hands it to GravaArquivo together with Arquivo, then raises its own ContaM
' counter. Registro_M990 must come last, because it sums those counters at the moment it runs to
' report the block's line count. Any exception shows a critical message box and makes the function
' return False instead of True.
Imports System.Data.SqlClient

Partial Public Class Alsalia_SPED_FI
    Inherits Alsalia_Funcao
    Implements SPED_FI


    '' REGISTROS DO BLOCO M

    '...-----------------------------------------------------------------------------------------------------...'
#Region "1900 | M600 | REGISTRO DO VALOR TOTAL DA CONTRIBUIÇÃO DA PESSOA JURÍDICA PARA O PIS/PASEP"
    ''' <summary>
    ''' Every value argument arrives as a string and goes through CDbl, then Format "0.00", so
    ''' "1234.5" is written as 1234.50 and 0.005 rounds to two places. The decimal separator follows
    ''' the current culture on both the parse and the output. Because CDbl of an empty string
    ''' throws, leaving any of these optional arguments at its "" default sends the call into the
    ''' Catch.
    ''' </summary>
    Function Registro_M600(Optional ByVal VL_TOT_CONT_NC_PER As String = "", Optional ByVal VL_TOT_CRED_DESC As String = "", Optional ByVal VL_TOT_CRED_DESC_ANT As String = "", Optional ByVal VL_TOT_CONT_NC_DEV As String = "", Optional ByVal VL_RET_NC As String = "", Optional ByVal VL_OUT_DED_NC As String = "", Optional ByVal VL_CONT_NC_REC As String = "", Optional ByVal VL_TOT_CONT_CUM_PER As String = "", Optional ByVal VL_RET_CUM As String = "", Optional ByVal VL_OUT_DED_CUM As String = "", Optional ByVal VL_CONT_CUM_REC As String = "", Optional ByVal VL_TOT_CONT_REC As String = "") As Boolean Implements SPED_FI.Registro_M600

        ' Texto is reassigned rather than appended to first, so nothing left over from an earlier
        ' register leaks into this line.
        Try
            'M600
            Texto = "|M600|"
            'VL_TOT_CONT_NC_PER
            Texto = Texto & Format(CDbl(VL_TOT_CONT_NC_PER), "0.00") & "|"
            'VL_TOT_CRED_DESC
            Texto = Texto & Format(CDbl(VL_TOT_CRED_DESC), "0.00") & "|"
            'VL_TOT_CRED_DESC_ANT
            Texto = Texto & Format(CDbl(VL_TOT_CRED_DESC_ANT), "0.00") & "|"
            'VL_TOT_CONT_NC_DEV
            Texto = Texto & Format(CDbl(VL_TOT_CONT_NC_DEV), "0.00") & "|"
            'VL_RET_NC
            Texto = Texto & Format(CDbl(VL_RET_NC), "0.00") & "|"
            'VL_OUT_DED_NC
            Texto = Texto & Format(CDbl(VL_OUT_DED_NC), "0.00") & "|"
            'VL_CONT_NC_REC
            Texto = Texto & Format(CDbl(VL_CONT_NC_REC), "0.00") & "|"
            'VL_TOT_CONT_CUM_PER
            Texto = Texto & Format(CDbl(VL_TOT_CONT_CUM_PER), "0.00") & "|"
            'VL_RET_CUM
            Texto = Texto & Format(CDbl(VL_RET_CUM), "0.00") & "|"
            'VL_OUT_DED_CUM
            Texto = Texto & Format(CDbl(VL_OUT_DED_CUM), "0.00") & "|"
            'VL_CONT_CUM_REC
            Texto = Texto & Format(CDbl(VL_CONT_CUM_REC), "0.00") & "|"
            'VL_TOT_CONT_REC
            Texto = Texto & Format(CDbl(VL_TOT_CONT_REC), "0.00") & "|"


            'Grava Arquivo
            GravaArquivo(Arquivo, Texto)

            ' The counter is raised only after GravaArquivo returns, so a line that failed to
            ' build or write is not counted by Registro_M990.
            ContaM600 += 1
            Return True

        Catch ex As Exception
            ' Reaching the Catch leaves the Function without a Return, so the Boolean result is
            ' its default, False. Err.Number and Err.Description reflect the exception that was
            ' just caught.
            MsgBox("Erro no sistema Função Registro M600: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region
    '...-----------------------------------------------------------------------------------------------------...'
#Region "1910 | M610 | DETALHAMENTO DA CONTRIBUIÇÃO PARA O PIS/PASEP DO PERÍODO"
    ''' <summary>
    ''' Two fields use a different number of decimal places: QUANT_BC_COFINS is written with three
    ''' (2.5 becomes 2.500) and ALIQ_COFINS_QUANT with four (0.1 becomes 0.1000). AliquotaCOFINS is
    ''' the only numeric argument allowed to be empty. In that case its field is left blank between
    ''' the pipes instead of raising an error.
    ''' </summary>
    Function Registro_M610(Optional ByVal COD_CONT As String = "", Optional ByVal VL_REC_BRT As String = "", Optional ByVal VL_BC_CONT As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal QUANT_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS_QUANT As String = "", Optional ByVal VL_CONT_APUR As String = "", Optional ByVal VL_AJUS_ACRES As String = "", Optional ByVal VL_AJUS_REDUC As String = "", Optional ByVal VL_CONT_DIFER As String = "", Optional ByVal VL_CONT_DIFER_ANT As String = "", Optional ByVal VL_CONT_PER As String = "") As Boolean Implements SPED_FI.Registro_M610

        ' COD_CONT is left-padded with zeros to two characters ("1" becomes "01"), and a value
        ' that is already two or more characters long is written unchanged.
        Try
            'M610
            Texto = "|M610|"
            'COD_CONT
            Texto = Texto & COD_CONT.ToString.PadLeft(2, "0"c) & "|"
            'VL_REC_BRT
            Texto = Texto & Format(CDbl(VL_REC_BRT), "0.00") & "|"
            'VL_BC_CONT
            Texto = Texto & Format(CDbl(VL_BC_CONT), "0.00") & "|"
            'ALIQ_COFINS
            If AliquotaCOFINS.Length <> 0 Then Texto = Texto & Format(CDbl(AliquotaCOFINS), "0.00") & "|" Else Texto = Texto & "|"
            'QUANT_BC_COFINS
            Texto = Texto & Format(CDbl(QUANT_BC_COFINS), "0.000") & "|"
            'ALIQ_COFINS_QUANT
            Texto = Texto & Format(CDbl(AliquotaCOFINS_QUANT), "0.0000") & "|"
            'VL_CONT_APUR
            Texto = Texto & Format(CDbl(VL_CONT_APUR), "0.00") & "|"
            'VL_AJUS_ACRES
            Texto = Texto & Format(CDbl(VL_AJUS_ACRES), "0.00") & "|"
            'VL_AJUS_REDUC
            Texto = Texto & Format(CDbl(VL_AJUS_REDUC), "0.00") & "|"
            'VL_CONT_DIFER
            Texto = Texto & Format(CDbl(VL_CONT_DIFER), "0.00") & "|"
            'VL_CONT_DIFER_ANT
            Texto = Texto & Format(CDbl(VL_CONT_DIFER_ANT), "0.00") & "|"
            'VL_CONT_PER
            Texto = Texto & Format(CDbl(VL_CONT_PER), "0.00") & "|"

            'Grava Arquivo
            GravaArquivo(Arquivo, Texto)

            ' The value counted here feeds the total written by Registro_M990.
            ContaM610 += 1
            Return True

        Catch ex As Exception
            ' As in Registro_M600, the function returns False after the message box is dismissed.
            MsgBox("Erro no sistema Função Registro M610: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region
    '...-----------------------------------------------------------------------------------------------------...'
#Region "1920 | M611 | AJUSTE DA BASE DE CÁLCULO DA CONTRIBUIÇÃO PARA O PIS/PASEP DO PERÍODO"
    ''' <summary>
    ''' IND_TIP_COOP is padded to two digits the same way as COD_CONT. The four amounts each go
    ''' through CDbl and "0.00" formatting, so none of them may be left empty.
    ''' </summary>
    Function Registro_M611(Optional ByVal IND_TIP_COOP As String = "", Optional ByVal VL_BC_CONT_ANT_EXC_COOP As String = "", Optional ByVal VL_EXC_COOP_GER As String = "", Optional ByVal VL_EXC_ESP_COOP As String = "", Optional ByVal VL_BC_CONT As String = "") As Boolean Implements SPED_FI.Registro_M611

        Try
            'M611
            Texto = "|M611|"
            'IND_TIP_COOP
            Texto = Texto & IND_TIP_COOP.ToString.PadLeft(2, "0"c) & "|"
            'VL_BC_CONT_ANT_EXC_COOP
            Texto = Texto & Format(CDbl(VL_BC_CONT_ANT_EXC_COOP), "0.00") & "|"
            'VL_EXC_COOP_GER
            Texto = Texto & Format(CDbl(VL_EXC_COOP_GER), "0.00") & "|"
            'VL_EXC_ESP_COOP
            Texto = Texto & Format(CDbl(VL_EXC_ESP_COOP), "0.00") & "|"
            'VL_BC_CONT
            Texto = Texto & Format(CDbl(VL_BC_CONT), "0.00") & "|"

            'Grava Arquivo
            GravaArquivo(Arquivo, Texto)

            ' This counter is counted in the M990 total together with all the others in the block.
            ContaM611 += 1
            Return True

        Catch ex As Exception
            ' The function returns False when the line could not be built or written.
            MsgBox("Erro no sistema Função Registro M611: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region
    '...-----------------------------------------------------------------------------------------------------...'
#Region "1930 | M620 | AJUSTE DO VALOR DA CONTRIBUIÇÃO PARA O PIS/PASEP DO PERÍODO, DECORRENTE DA COMPENSAÇÃO DE VALORES BENEFICIADOS COM A REMISSÃO PREVISTA NA MP Nº 470/2009, CONVERTIDA NA LEI No 11.945/2009"
    ''' <summary>
    ''' IND_AJ, NUM_DOC and DESCR_AJ are copied verbatim, so any pipe character inside them would
    ''' add extra fields to the line. DT_REF is passed to DataSPED with the day-month-year pattern
    ''' "ddMMyyyy". COD_AJ is zero-padded to two characters.
    ''' </summary>
    Function Registro_M620(Optional ByVal IND_AJ As String = "", Optional ByVal VL_AJ As String = "", Optional ByVal COD_AJ As String = "", Optional ByVal NUM_DOC As String = "", Optional ByVal DESCR_AJ As String = "", Optional ByVal DT_REF As String = "") As Boolean Implements SPED_FI.Registro_M620

        Try
            'M620
            Texto = "|M620|"
            'IND_AJ
            Texto = Texto & IND_AJ & "|"
            'VL_AJ
            Texto = Texto & Format(CDbl(VL_AJ), "0.00") & "|"
            'COD_AJ
            Texto = Texto & COD_AJ.ToString.PadLeft(2, "0"c) & "|"
            'NUM_DOC
            Texto = Texto & NUM_DOC & "|"
            'DESCR_AJ
            Texto = Texto & DESCR_AJ & "|"
            'DT_REF
            Texto = Texto & DataSPED(DT_REF, "ddMMyyyy") & "|"

            'Grava Arquivo
            GravaArquivo(Arquivo, Texto)

            ' Raised only after the write succeeds, like the other register counters.
            ContaM620 += 1
            Return True

        Catch ex As Exception
            ' The function returns False on failure.
            MsgBox("Erro no sistema Função Registro M620: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region
    '...-----------------------------------------------------------------------------------------------------...'
#Region "1940 | M630 | DEMONSTRATIVO DO AJUSTE DO VALOR DA CONTRIBUIÇÃO PARA O PIS/PASEP DO PERÍODO, DECORRENTE DO REGIME DE APROPRIAÇÃO DAS VENDAS"

    ''' <summary>
    ''' CNPJ is written exactly as received, with no padding or formatting. COD_CRED is left-padded
    ''' to three characters, so "1" becomes "001".
    ''' </summary>
    Function Registro_M630(Optional ByVal CNPJ As String = "", Optional ByVal VL_VENDA As String = "", Optional ByVal VL_NAO_RECEB As String = "", Optional ByVal VL_CONT_DIF As String = "", Optional ByVal VL_CRED_DIF As String = "", Optional ByVal COD_CRED As String = "") As Boolean Implements SPED_FI.Registro_M630

        Try
            'M630
            Texto = "|M630|"
            'CNPJ
            Texto = Texto & CNPJ & "|"
            'VL_VENDA
            Texto = Texto & Format(CDbl(VL_VENDA), "0.00") & "|"
            'VL_NAO_RECEB
            Texto = Texto & Format(CDbl(VL_NAO_RECEB), "0.00") & "|"
            'VL_CONT_DIF
            Texto = Texto & Format(CDbl(VL_CONT_DIF), "0.00") & "|"
            'VL_CRED_DIF
            Texto = Texto & Format(CDbl(VL_CRED_DIF), "0.00") & "|"
            'COD_CRED
            Texto = Texto & COD_CRED.ToString.PadLeft(3, "0"c) & "|"

            'Grava Arquivo
            GravaArquivo(Arquivo, Texto)

            ' The counter is raised after the write, so it matches the number of M630 lines
            ' actually written.
            ContaM630 += 1
            Return True

        Catch ex As Exception
            ' The function returns False on failure.
            MsgBox("Erro no sistema Função Registro M630: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region
    '...-----------------------------------------------------------------------------------------------------...'
#Region "3000 | M700 | DESCONSIDERAÇÃO DOS ASPECTOS JURÍDICOS DOS ATOS PRATICADOS PELO CONTRIBUINTE"
    ''' <summary>
    ''' Both COD_CONT and NAT_CRED_DESC are zero-padded to two characters. The two dates go through
    ''' DataSPED with different patterns: PER_APUR with month-year "MMyyyy" and DT_RECEB with the
    ''' full "ddMMyyyy".
    ''' </summary>
    Function Registro_M700(Optional ByVal COD_CONT As String = "", Optional ByVal VL_CONT_APUR_DIFER As String = "", Optional ByVal NAT_CRED_DESC As String = "", Optional ByVal VL_CRED_DESC_DIFER As String = "", Optional ByVal VL_CONT_DIFER_ANT As String = "", Optional ByVal PER_APUR As String = "", Optional ByVal DT_RECEB As String = "") As Boolean Implements SPED_FI.Registro_M700

        Try
            'M700
            Texto = "|M700|"
            'COD_CONT
            Texto = Texto & COD_CONT.ToString.PadLeft(2, "0"c) & "|"
            'VL_CONT_APUR_DIFER
            Texto = Texto & Format(CDbl(VL_CONT_APUR_DIFER), "0.00") & "|"
            'NAT_CRED_DESC
            Texto = Texto & NAT_CRED_DESC.ToString.PadLeft(2, "0"c) & "|"
            'VL_CRED_DESC_DIFER
            Texto = Texto & Format(CDbl(VL_CRED_DESC_DIFER), "0.00") & "|"
            'VL_CONT_DIFER_ANT
            Texto = Texto & Format(CDbl(VL_CONT_DIFER_ANT), "0.00") & "|"
            'PER_APUR
            Texto = Texto & DataSPED(PER_APUR, "MMyyyy") & "|"
            'DT_RECEB
            Texto = Texto & DataSPED(DT_RECEB, "ddMMyyyy") & "|"

            'grava arquivo
            GravaArquivo(Arquivo, Texto)

            ' Counted in the closing M990 total.
            ContaM700 += 1
            Return True

        Catch ex As Exception
            ' The function returns False on failure.
            MsgBox("Erro no sistema Função Registro M700: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region
    '...-----------------------------------------------------------------------------------------------------...'
#Region "0980 | M800 | DETALHAMENTO DOS AJUSTES APLICÁVEIS A TODAS AS SUAS UNIDADES INDUSTRIAIS OU COMERCIAIS (CASO A PESSOA JURÍDICA NÃO ADOTE A NÃO CUMULATIVIDADE)"
    ''' <summary>
    ''' CstCOFINS is padded to two digits. COD_CTA and DESC_COMPL are copied verbatim, so an empty
    ''' argument simply yields an empty field.
    ''' </summary>
    Function Registro_M800(Optional ByVal CstCOFINS As String = "", Optional ByVal VL_TOT_REC As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal DESC_COMPL As String = "") As Boolean Implements SPED_FI.Registro_M800

        Try
            'm800
            Texto = "|M800|"
            'CstCOFINS
            Texto = Texto & CstCOFINS.ToString.PadLeft(2, "0"c) & "|"
            'VL_TOT_REC
            Texto = Texto & Format(CDbl(VL_TOT_REC), "0.00") & "|"
            'COD_CTA
            Texto = Texto & COD_CTA & "|"
            'DESC_COMPL
            Texto = Texto & DESC_COMPL & "|"

            'Grava Arquivo
            GravaArquivo(Arquivo, Texto)

            ' Counted in the closing M990 total.
            ContaM800 += 1
            Return True

        Catch ex As Exception
            ' The function returns False on failure.
            MsgBox("Erro no sistema Função Registro M880: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region
    '...-----------------------------------------------------------------------------------------------------...'
#Region "1890 | M810 | DETALHAMENTO DOS AJUSTES APLICÁVEIS A ESPECÍFICAS UNIDADES INDUSTRIAIS OU COMERCIAIS (CASO A PESSOA JURÍDICA ADOTE A NÃO CUMULATIVIDADE PARCIAL)"
    ''' <summary>
    ''' Unlike M800, the leading code NAT_REC is written without padding. Only VL_REC goes through
    ''' numeric conversion, so it is the only argument here that cannot be empty.
    ''' </summary>
    Function Registro_M810(Optional ByVal NAT_REC As String = "", Optional ByVal VL_REC As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal DESC_COMPL As String = "") As Boolean Implements SPED_FI.Registro_M810

        Try
            'm810
            Texto = "|M810|"
            'NAT_REC
            Texto = Texto & NAT_REC & "|"
            'VL_REC
            Texto = Texto & Format(CDbl(VL_REC), "0.00") & "|"
            'COD_CTA
            Texto = Texto & COD_CTA & "|"
            'DESC_COMPL
            Texto = Texto & DESC_COMPL & "|"

            'Grava Arquivo
            GravaArquivo(Arquivo, Texto)

            ' Counted in the closing M990 total.
            ContaM810 += 1
            Return True

        Catch ex As Exception
            ' The function returns False on failure.
            MsgBox("Erro no sistema Função Registro M810: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region
    '...-----------------------------------------------------------------------------------------------------...'
#Region "1990 | M990 | ENCERRAMENTO DO BLOCO M"
    ''' <summary>
    ''' Takes no arguments and writes the number of lines in block M, read from the register
    ''' counters. It must therefore run after every other block M register has been written.
    ''' </summary>
    Function Registro_M990() As Boolean Implements SPED_FI.Registro_M990

        Try
            'M990
            Texto = "|M990|"
            ' ContaM990 is raised before the sum is taken, so the closing line counts itself. For
            ' example, with one each of M001, M600 and M610 and every other counter at zero, the
            ' field becomes 4.
            ContaM990 += 1
            ' The counters are Integer-typed values added together first, and only then
            ' concatenated with the pipe, so the field holds a single total rather than the digits
            ' strung together.
            Texto = Texto & (ContaM001 + ContaM100 + ContaM105 + ContaM110 + ContaM200 + ContaM210 + ContaM211 + ContaM220 + ContaM230 + ContaM300 + ContaM350 + ContaM400 + ContaM410 + ContaM500 + ContaM505 + ContaM510 + ContaM600 + ContaM610 + ContaM611 + ContaM620 + ContaM630 + ContaM700 + ContaM800 + ContaM810 + ContaM990) & "|"

            'Grava Arquivo
            GravaArquivo(Arquivo, Texto)
            ' Unlike the other registers, no counter is raised after the write, since ContaM990
            ' was already raised above.
            Return True

        Catch ex As Exception
            ' The function returns False on failure, with ContaM990 already raised.
            MsgBox("Erro no sistema Função Registro M990: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

End Class
