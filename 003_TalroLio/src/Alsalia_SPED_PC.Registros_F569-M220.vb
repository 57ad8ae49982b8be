' Writes the pipe-delimited lines of the F and M block records, with one public function per
' record type, each implementing the matching member of SPED_PC. Each function builds its line in
' the shared Texto field, hands it to GravaArquivo with Arquivo, and then adds one to that
' record's counter. Registro_F990 sums the F counters, so its total covers only F lines written
' before it is called. Numeric arguments arrive as strings and pass through CDbl and Format, codes
' are left-padded with zeros to two characters, and dates go through DataSPED with a mask. Any
' exception shows a critical message box and makes the function return False; if it happens before
' the write, the line is neither written nor counted.
Partial Public Class Alsalia_SPED_PC
    Inherits Alsalia_Funcao
    'BLOCO F 
    Public Function Registro_F569(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_PC.Registro_F569
        Try
            Texto = "|F569|"
            ' Both fields are written as passed, with no conversion, so even the empty defaults
            ' succeed and give the line |F569|||.
            Texto = Texto & NUM_PROC & "|"
            Texto = Texto & IND_PROC & "|"
            GravaArquivo(Arquivo, Texto)
            ' The counter rises only after GravaArquivo returns, so a write that throws leaves the
            ' count unchanged.
            ContaF569 = ContaF569 + 1
            Return True
        Catch ex As Exception
            ' Err holds the caught exception's number and description here. After the message,
            ' control leaves the Try without a Return, so the function returns the Boolean
            ' default, False.
            MsgBox("Erro no sistema Função Registro F569: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    Public Function Registro_F600(Optional ByVal IND_NAT_RET As String = "", Optional ByVal DT_RET As String = "", Optional ByVal VL_BC_RET As String = "", Optional ByVal VL_RET As String = "", Optional ByVal COD_RET As String = "", Optional ByVal IND_NAT_REC As String = "", Optional ByVal CNPJ As String = "", Optional ByVal VL_RET_PIS As String = "", Optional ByVal VL_RET_COFINS As String = "", Optional ByVal IND_DESC As String = "") As Boolean Implements SPED_PC.Registro_F600
        Try
            Texto = "|F600|"
            ' PadLeft only adds zeros: "1" becomes "01" and the empty default becomes "00", while
            ' a longer value such as "123" is kept whole and not cut to two characters.
            Texto = Texto & IND_NAT_RET.ToString().PadLeft(2, "0") & "|"
            Texto = Texto & DataSPED(DT_RET, "ddMMyyyy") & "|"
            ' CDbl throws on an empty string, so leaving this or any other value argument at its
            ' default sends control to the Catch, and no F600 line is written. CDbl and Format
            ' both follow the current culture, so the decimal separator in the output is that
            ' culture's, and "1500" is written as 1500.00 with two decimals.
            Texto = Texto & Format(CDbl(VL_BC_RET), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_RET), "0.00") & "|"
            Texto = Texto & COD_RET & "|"
            Texto = Texto & IND_NAT_REC & "|"
            ' Mid keeps at most the first 14 characters of what LpNumero returns; a shorter result
            ' passes through unchanged.
            Texto = Texto & Mid(LpNumero(CNPJ), 1, 14) & "|"
            Texto = Texto & Format(CDbl(VL_RET_PIS), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_RET_COFINS), "0.00") & "|"
            ' The discount indicator is written as passed, so it may be left empty.
            Texto = Texto & IND_DESC & "|"
            GravaArquivo(Arquivo, Texto)
            ContaF600 = ContaF600 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F600: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    Public Function Registro_F700(Optional ByVal IND_ORI_DED As String = "", Optional ByVal IND_NAT_DED As String = "", Optional ByVal VL_DED_PIS As String = "", Optional ByVal VL_DED_COFINS As String = "", Optional ByVal VL_BC_OPER As String = "", Optional ByVal CNPJ As String = "", Optional ByVal INF_COMP As String = "") As Boolean Implements SPED_PC.Registro_F700
        Try
            Texto = "|F700|"
            ' The deduction origin is zero-padded like the nature code in F600, while the
            ' deduction nature in the next field is written as passed.
            Texto = Texto & IND_ORI_DED.ToString().PadLeft(2, "0") & "|"
            Texto = Texto & IND_NAT_DED & "|"
            Texto = Texto & Format(CDbl(VL_DED_PIS), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_DED_COFINS), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_BC_OPER), "0.00") & "|"
            ' The same 14-character cut as in F600.
            Texto = Texto & Mid(LpNumero(CNPJ), 1, 14) & "|"
            Texto = Texto & INF_COMP & "|"
            GravaArquivo(Arquivo, Texto)
            ContaF700 = ContaF700 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F700: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Registro_F800(Optional ByVal IND_NAT_EVEN As String = "", Optional ByVal DT_EVEN As String = "", Optional ByVal CNPJ_SUCED As String = "", Optional ByVal PA_CONT_CRED As String = "", Optional ByVal COD_CRED As String = "", Optional ByVal VL_CRED_PIS As String = "", Optional ByVal VL_CRED_COFINS As String = "", Optional ByVal PER_CRED_CIS As String = "") As Boolean Implements SPED_PC.Registro_F800
        Try
            Texto = "|F800|"
            ' The event nature and the credit code further down are both padded to two characters.
            Texto = Texto & IND_NAT_EVEN.ToString().PadLeft(2, "0") & "|"
            Texto = Texto & DataSPED(DT_EVEN, "ddMMyyyy") & "|"
            ' Unlike the CNPJ fields of F600 and F700, the successor's number is written as
            ' passed, without LpNumero or a length cut.
            Texto = Texto & CNPJ_SUCED & "|"
            ' This period uses a month-year mask, while the event date above uses day-month-year.
            Texto = Texto & DataSPED(PA_CONT_CRED, "MMyyyy") & "|"
            Texto = Texto & COD_CRED.ToString().PadLeft(2, "0") & "|"
            Texto = Texto & Format(CDbl(VL_CRED_PIS), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CRED_COFINS), "0.00") & "|"
            ' The last field is formatted with two decimals like the money values, so it too must
            ' hold a number.
            Texto = Texto & Format(CDbl(PER_CRED_CIS), "0.00") & "|"
            GravaArquivo(Arquivo, Texto)
            ContaF800 = ContaF800 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F800: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Its total counts only lines written before the call, so it belongs after every other F
    ''' record.
    ''' </summary>
    Public Function Registro_F990() As Boolean Implements SPED_PC.Registro_F990
        Try
            Texto = "|F990|"
            ' Incrementing before the sum makes the closing record count itself. With one F001,
            ' one F010, three F100 and no other F records, the line is |F990|6|, which is 1+1+3+1.
            ' Because the increment comes before GravaArquivo, a failed write still leaves
            ' ContaF990 raised.
            ContaF990 = ContaF990 + 1
            ' The 26 F counters are added as integers and the sum is concatenated with no padding.
            ' A second call to F990 adds one more to ContaF990 and writes a larger total.
            Texto = Texto & (ContaF001 + ContaF010 + ContaF100 + ContaF111 + ContaF120 + ContaF129 + ContaF130 + ContaF139 + ContaF150 + ContaF200 + ContaF205 + ContaF210 + ContaF211 + ContaF500 + ContaF509 + ContaF510 + ContaF519 + ContaF525 + ContaF550 + ContaF559 + ContaF560 + ContaF569 + ContaF600 + ContaF700 + ContaF800 + ContaF990) & "|"
            GravaArquivo(Arquivo, Texto)
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F990: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    'BLOCO M
    Public Function Registro_M001(Optional ByVal Movimento As String = "0") As Boolean Implements SPED_PC.Registro_M001
        ' The check compares strings exactly, so values such as "01" or " 1" are also rejected.
        Try
            ' On an invalid value the warning is shown and the record is neither written nor
            ' counted.
            If Movimento <> "0" And Movimento <> "1" Then
                MsgBox("Erro IND. DE MOVIMENTO BLOCO 0000...!!!" & Chr(13) & Chr(13) & "Você deverá informar o campo corretamente.", MsgBoxStyle.Critical, "TalroLio")
                Return False
            End If
            Texto = "|M001|"
            ' With the default "0", the line is |M001|0|.
            Texto = Texto & Movimento & "|"
            GravaArquivo(Arquivo, Texto)
            ContaM001 = ContaM001 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M001: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Returns False without writing when any numeric argument other than AliquotaPIS is empty or
    ''' is not a number.
    ''' </summary>
    Public Function Registro_M100(Optional ByVal COD_CRED As String = "", Optional ByVal IND_CRED_ORI As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal QUANT_BC_PIS As String = "", Optional ByVal AliquotaPIS_QUANT As String = "", Optional ByVal VL_CRED As String = "", Optional ByVal VL_AJUS_ACRES As String = "", Optional ByVal VL_AJUS_REDUC As String = "", Optional ByVal VL_CRED_DIF As String = "", Optional ByVal VL_CRED_DISP As String = "", Optional ByVal IND_DESC_CRED As String = "", Optional ByVal VL_CRED_DESC As String = "", Optional ByVal SLD_CRED As String = "") As Boolean Implements SPED_PC.Registro_M100
        Try
            Texto = "|M100|"
            Texto = Texto & COD_CRED & "|"
            Texto = Texto & IND_CRED_ORI & "|"
            Texto = Texto & Format(CDbl(VL_BC_PIS), "0.00") & "|"
            ' An empty rate leaves its field blank, giving two pipes in a row, and never reaches
            ' CDbl, which would throw. A rate such as "1.65" is written with two decimals. Only
            ' the rate gets this check.
            If AliquotaPIS.Length <> 0 Then
                Texto = Texto & Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            ' The quantity base uses three decimals and the per-quantity rate uses four, so an
            ' argument of "2" becomes 2.000 here and 2.0000 in the next field.
            Texto = Texto & Format(CDbl(QUANT_BC_PIS), "0.000") & "|"
            Texto = Texto & Format(CDbl(AliquotaPIS_QUANT), "0.0000") & "|"

            Texto = Texto & Format(CDbl(VL_CRED), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_AJUS_ACRES), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_AJUS_REDUC), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CRED_DIF), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CRED_DISP), "0.00") & "|"
            ' The credit code, the credit origin and this indicator are the only text fields, and
            ' all three are written as passed, without padding.
            Texto = Texto & IND_DESC_CRED & "|"
            Texto = Texto & Format(CDbl(VL_CRED_DESC), "0.00") & "|"
            Texto = Texto & Format(CDbl(SLD_CRED), "0.00") & "|"
            GravaArquivo(Arquivo, Texto)
            ContaM100 = ContaM100 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M100: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    Public Function Registro_M105(Optional ByVal NAT_BC_CRED As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_BC_PIS_TOT As String = "", Optional ByVal VL_BC_PIS_CUM As String = "", Optional ByVal VL_BC_PIS_NC As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal QUANT_BC_PIS_TOT As String = "", Optional ByVal QUANT_BC_PIS As String = "", Optional ByVal DESC_CRED As String = "") As Boolean Implements SPED_PC.Registro_M105
        Try
            Texto = "|M105|"
            ' Both the credit base nature and the CST are padded to two characters; the two
            ' quantity fields below use three decimals.
            Texto = Texto & NAT_BC_CRED.ToString().PadLeft(2, "0") & "|"
            Texto = Texto & CstPIS.ToString().PadLeft(2, "0") & "|"
            Texto = Texto & Format(CDbl(VL_BC_PIS_TOT), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_BC_PIS_CUM), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_BC_PIS_NC), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_BC_PIS), "0.00") & "|"
            Texto = Texto & Format(CDbl(QUANT_BC_PIS_TOT), "0.000") & "|"
            Texto = Texto & Format(CDbl(QUANT_BC_PIS), "0.000") & "|"
            ' The description is written as passed, so it is the only trailing field that may stay
            ' empty.
            Texto = Texto & DESC_CRED & "|"
            GravaArquivo(Arquivo, Texto)
            ContaM105 = ContaM105 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M105: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    Public Function Registro_M110(Optional ByVal IND_AJ As String = "", Optional ByVal VL_AJ As String = "", Optional ByVal COD_AJ As String = "", Optional ByVal NUM_DOC As String = "", Optional ByVal DESCR_AJ As String = "", Optional ByVal DT_REF As String = "") As Boolean Implements SPED_PC.Registro_M110
        Try
            Texto = "|M110|"
            ' As in M220, the adjustment indicator here is written without zero-padding.
            Texto = Texto & IND_AJ & "|"
            ' VL_AJ is the only numeric field, so its empty default is the one argument left out
            ' that makes the record fail.
            Texto = Texto & Format(CDbl(VL_AJ), "0.00") & "|"
            Texto = Texto & COD_AJ.ToString().PadLeft(2, "0") & "|"
            Texto = Texto & NUM_DOC & "|"
            Texto = Texto & DESCR_AJ & "|"
            ' The reference date goes through DataSPED with the day-month-year mask.
            Texto = Texto & DataSPED(DT_REF, "ddMMyyyy") & "|"
            GravaArquivo(Arquivo, Texto)
            ContaM110 = ContaM110 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M110: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    Public Function Registro_M200(Optional ByVal VL_TOT_CONT_NC_PER As String = "", Optional ByVal VL_TOT_CRED_DESC As String = "", Optional ByVal VL_TOT_CRED_DESC_ANT As String = "", Optional ByVal VL_TOT_CONT_NC_DEV As String = "", Optional ByVal VL_RET_NC As String = "", Optional ByVal VL_OUT_DED_NC As String = "", Optional ByVal VL_CONT_NC_REC As String = "", Optional ByVal VL_TOT_CONT_CUM_PER As String = "", Optional ByVal VL_RET_CUM As String = "", Optional ByVal VL_OUT_DED_CUM As String = "", Optional ByVal VL_CONT_CUM_REC As String = "", Optional ByVal VL_TOT_CONT_REC As String = "") As Boolean Implements SPED_PC.Registro_M200
        Try
            Texto = "|M200|"
            ' All twelve fields are money values with two decimals and none is text, so the record
            ' is written only when every argument holds a number. The blank lines split the fields
            ' into four groups.
            Texto = Texto & Format(CDbl(VL_TOT_CONT_NC_PER), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_TOT_CRED_DESC), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_TOT_CRED_DESC_ANT), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_TOT_CONT_NC_DEV), "0.00") & "|"

            Texto = Texto & Format(CDbl(VL_RET_NC), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_OUT_DED_NC), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CONT_NC_REC), "0.00") & "|"

            Texto = Texto & Format(CDbl(VL_TOT_CONT_CUM_PER), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_RET_CUM), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_OUT_DED_CUM), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CONT_CUM_REC), "0.00") & "|"

            Texto = Texto & Format(CDbl(VL_TOT_CONT_REC), "0.00") & "|"

            GravaArquivo(Arquivo, Texto)
            ContaM200 = ContaM200 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M200: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    Public Function Registro_M210(Optional ByVal COD_CONT As String = "", Optional ByVal VL_REC_BRT As String = "", Optional ByVal VL_BC_CONT As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal QUANT_BC_PIS As String = "", Optional ByVal AliquotaPIS_QUANT As String = "", Optional ByVal VL_CONT_APUR As String = "", Optional ByVal VL_AJUS_ACRES As String = "", Optional ByVal VL_AJUS_REDUC As String = "", Optional ByVal VL_CONT_DIFER As String = "", Optional ByVal VL_CONT_DIFER_ANT As String = "", Optional ByVal VL_CONT_PER As String = "") As Boolean Implements SPED_PC.Registro_M210
        Try
            Texto = "|M210|"
            ' The contribution code is padded to two characters.
            Texto = Texto & COD_CONT.ToString().PadLeft(2, "0") & "|"
            Texto = Texto & Format(CDbl(VL_REC_BRT), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_BC_CONT), "0.00") & "|"
            ' This follows the same rule as M100: an empty AliquotaPIS yields an empty field,
            ' while every other number must be present.
            If AliquotaPIS.Length <> 0 Then
                Texto = Texto & Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            ' Three decimals for the quantity base and four for the per-quantity rate, as in M100.
            Texto = Texto & Format(CDbl(QUANT_BC_PIS), "0.000") & "|"
            Texto = Texto & Format(CDbl(AliquotaPIS_QUANT), "0.0000") & "|"

            Texto = Texto & Format(CDbl(VL_CONT_APUR), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_AJUS_ACRES), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_AJUS_REDUC), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CONT_DIFER), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CONT_DIFER_ANT), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CONT_PER), "0.00") & "|"

            GravaArquivo(Arquivo, Texto)
            ContaM210 = ContaM210 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M210: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    Public Function Registro_M211(Optional ByVal IND_TIP_COOP As String = "", Optional ByVal VL_BC_CONT_ANT_EXC_COOP As String = "", Optional ByVal VL_EXC_COOP_GER As String = "", Optional ByVal VL_EXC_ESP_COOP As String = "", Optional ByVal VL_BC_CONT As String = "") As Boolean Implements SPED_PC.Registro_M211
        Try
            Texto = "|M211|"
            ' The cooperative type is padded to two characters. All four values after it are
            ' numeric and must be given.
            Texto = Texto & IND_TIP_COOP.ToString().PadLeft(2, "0") & "|"
            Texto = Texto & Format(CDbl(VL_BC_CONT_ANT_EXC_COOP), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_EXC_COOP_GER), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_EXC_ESP_COOP), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_BC_CONT), "0.00") & "|"
            GravaArquivo(Arquivo, Texto)
            ContaM211 = ContaM211 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M211: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Writes one contribution adjustment line. The indicator is written as passed, the code is
    ''' padded to two digits and the date uses the day-month-year mask.
    ''' </summary>
    Public Function Registro_M220(Optional ByVal IND_AJ As String = "", Optional ByVal VL_AJ As String = "", Optional ByVal COD_AJ As String = "", Optional ByVal NUM_DOC As String = "", Optional ByVal DESCR_AJ As String = "", Optional ByVal DT_REF As String = "") As Boolean Implements SPED_PC.Registro_M220
        Try
            Texto = "|M220|"
            Texto = Texto & IND_AJ & "|"
            ' As in M110, VL_AJ is the only CDbl conversion, so an empty adjustment value is the
            ' one default that stops the line.
            Texto = Texto & Format(CDbl(VL_AJ), "0.00") & "|"
            Texto = Texto & COD_AJ.ToString().PadLeft(2, "0") & "|"
            Texto = Texto & NUM_DOC & "|"
            Texto = Texto & DESCR_AJ & "|"
            Texto = Texto & DataSPED(DT_REF, "ddMMyyyy") & "|"
            GravaArquivo(Arquivo, Texto)
            ' The count rises only after the write succeeds, matching the other records.
            ContaM220 = ContaM220 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M220: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
End Class
