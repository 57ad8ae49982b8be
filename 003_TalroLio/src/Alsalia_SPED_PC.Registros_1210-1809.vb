' Each method turns its arguments into one pipe-delimited record line for a code from 1210 to
' 1809, writes it through GravaArquivo to Arquivo and increments that code's Conta counter. All of
' them reuse the shared Texto field as the build buffer, so each line is finished and written
' before the next method starts. Numeric inputs arrive as strings, are converted to Double and
' printed with two decimals, and dates pass through DataSPED or CDate. None of these methods
' checks call order, so the caller sets the sequence of lines in the file, and any failure shows a
' message box and yields False.
Partial Public Class Alsalia_SPED_PC
    Inherits Alsalia_Funcao
    Implements SPED_PC

    ''' <summary>
    ''' Writes one 1210 line with ten fields after the code. VL_OPER, VL_BC_PIS, AliquotaPIS and
    ''' VL_PIS must be numeric text, because they are converted to Double without a length check. An
    ''' empty or unparsable value throws, the catch below runs, nothing is written and the function
    ''' returns False.
    ''' </summary>
    Public Function Registro_1210(Optional ByVal CNPJ As String = "", Optional ByVal CstPIS As String = "", Optional ByVal COD_PART As String = "", Optional ByVal DT_OPER As String = "", Optional ByVal VL_OPER As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal DESC_COMPL As String = "") As Boolean Implements SPED_PC.Registro_1210
        Try
            ' Assigning rather than appending resets the shared buffer, so text left from an
            ' earlier record never carries into this one.
            Texto = "|1210|"
            ' Mid keeps the first 14 characters of whatever LpNumero returns, and a shorter result
            ' passes through whole, so this field is never longer than 14.
            Texto = Texto & Mid(LpNumero(CNPJ), 1, 14) & "|"
            Texto = Texto & CstPIS & "|"
            Texto = Texto & COD_PART & "|"
            ' The date string and the ddMMyyyy pattern go to DataSPED, and its result lands in the
            ' field unchanged.
            Texto = Texto & DataSPED(DT_OPER, "ddMMyyyy") & "|"
            ' The conversion follows the current culture, and the 0.00 format rounds to two
            ' decimals with no thousands grouping. For example, 1234.5 is written as 1234.50,
            ' using the culture's decimal separator.
            Texto = Texto & Format(CType(VL_OPER, Double), "0.00") & "|"
            Texto = Texto & Format(CType(VL_BC_PIS, Double), "0.00") & "|"
            Texto = Texto & Format(CType(AliquotaPIS, Double), "0.00") & "|"
            Texto = Texto & Format(CType(VL_PIS, Double), "0.00") & "|"
            ' Text fields are copied as given, so a value containing a pipe character would split
            ' into extra columns, and callers must keep pipes out of them.
            Texto = Texto & COD_CTA & "|"
            Texto = Texto & DESC_COMPL & "|"
            ' The write happens only after every field has converted, so a failed conversion
            ' leaves the file untouched.
            GravaArquivo(Arquivo, Texto)
            ' The count happens only after the write returns, so the counter matches the number of
            ' 1210 lines actually handed to GravaArquivo.
            Conta1210 += 1
            Return True
        Catch ex As Exception
            ' Err.Number and Err.Description reflect the caught exception. After the message the
            ' function leaves the Try without a Return, so its Boolean result is the default,
            ' False.
            MsgBox("Erro no sistema " & "Função" & " Registro 1210" & ": " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Writes one 1220 line with four fields. Only VL_CRED is converted, so it must be numeric
    ''' text, while the period, origin and credit code are copied verbatim.
    ''' </summary>
    Public Function Registro_1220(Optional ByVal PER_APU_CRED As String = "", Optional ByVal ORIG_CRED As String = "", Optional ByVal COD_CRED As String = "", Optional ByVal VL_CRED As String = "") As Boolean Implements SPED_PC.Registro_1220
        Try
            Texto = "|1220|"
            Texto = Texto & PER_APU_CRED & "|"
            Texto = Texto & ORIG_CRED & "|"
            Texto = Texto & COD_CRED & "|"
            Texto = Texto & Format(CType(VL_CRED, Double), "0.00") & "|"
            GravaArquivo(Arquivo, Texto)
            Conta1220 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema " & "Função" & " Registro 1220" & ": " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes one 1300 line. The nature indicator and period are copied as text, and all five
    ''' amounts, from VL_RET_APU to SLD_RET, are required numbers formatted to two decimals.
    ''' </summary>
    Public Function Registro_1300(Optional ByVal IND_NAT_RET As String = "", Optional ByVal PR_REC_RET As String = "", Optional ByVal VL_RET_APU As String = "", Optional ByVal VL_RET_DED As String = "", Optional ByVal VL_RET_PER As String = "", Optional ByVal VL_RET_DCOMP As String = "", Optional ByVal SLD_RET As String = "") As Boolean Implements SPED_PC.Registro_1300
        Try
            Texto = "|1300|"
            Texto = Texto & IND_NAT_RET & "|"
            Texto = Texto & PR_REC_RET & "|"
            Texto = Texto & Format(CType(VL_RET_APU, Double), "0.00") & "|"
            Texto = Texto & Format(CType(VL_RET_DED, Double), "0.00") & "|"
            Texto = Texto & Format(CType(VL_RET_PER, Double), "0.00") & "|"
            Texto = Texto & Format(CType(VL_RET_DCOMP, Double), "0.00") & "|"
            Texto = Texto & Format(CType(SLD_RET, Double), "0.00") & "|"
            GravaArquivo(Arquivo, Texto)
            Conta1300 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema " & "Função" & " Registro 1300" & ": " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Writes one 1500 line of seventeen fields after the code. VL_CRED_APU, VL_TOT_CRED_APU,
    ''' VL_CRED_DESC_PA_ANT and SD_CRED_DISP_EFD are converted unconditionally and must be numeric.
    ''' The other eight amounts may be left empty, and each then produces an empty field.
    ''' </summary>
    Public Function Registro_1500(Optional ByVal PER_APU_CRED As String = "", Optional ByVal ORIG_CRED As String = "", Optional ByVal CNPJ_SUC As String = "", Optional ByVal COD_CRED As String = "", Optional ByVal VL_CRED_APU As String = "", Optional ByVal VL_CRED_EXT_APU As String = "", Optional ByVal VL_TOT_CRED_APU As String = "", Optional ByVal VL_CRED_DESC_PA_ANT As String = "", Optional ByVal VL_CRED_PER_PA_ANT As String = "", Optional ByVal VL_CRED_DCOMP_PA_ANT As String = "", Optional ByVal SD_CRED_DISP_EFD As String = "", Optional ByVal VL_CRED_DESC_EFD As String = "", Optional ByVal VL_CRED_PER_EFD As String = "", Optional ByVal VL_CRED_DCOMP_EFD As String = "", Optional ByVal VL_CRED_TRANS As String = "", Optional ByVal VL_CRED_OUT As String = "", Optional ByVal SLD_CRED_FIM As String = "") As Boolean Implements SPED_PC.Registro_1500
        Try
            Texto = "|1500|"
            Texto = Texto & PER_APU_CRED & "|"
            Texto = Texto & ORIG_CRED & "|"
            Texto = Texto & CNPJ_SUC & "|"
            Texto = Texto & COD_CRED & "|"
            Texto = Texto & Format(CType(VL_CRED_APU, Double), "0.00") & "|"
            ' Each branch appends exactly one pipe, so column positions stay fixed whether or not
            ' the value is given. With VL_CRED_APU 10 and VL_CRED_EXT_APU empty, the text grows by
            ' 10.00| and then just |, giving 10.00||. Passing Nothing makes Length throw, which
            ' lands in the catch.
            If VL_CRED_EXT_APU.Length > 0 Then
                Texto = Texto & Format(CType(VL_CRED_EXT_APU, Double), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            Texto = Texto & Format(CType(VL_TOT_CRED_APU, Double), "0.00") & "|"
            Texto = Texto & Format(CType(VL_CRED_DESC_PA_ANT, Double), "0.00") & "|"
            If VL_CRED_PER_PA_ANT.Length > 0 Then
                Texto = Texto & Format(CType(VL_CRED_PER_PA_ANT, Double), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If VL_CRED_DCOMP_PA_ANT.Length > 0 Then
                Texto = Texto & Format(CType(VL_CRED_DCOMP_PA_ANT, Double), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            ' Unlike its neighbouring amounts, this balance has no empty check, so leaving it out
            ' fails the whole record.
            Texto = Texto & Format(CType(SD_CRED_DISP_EFD, Double), "0.00") & "|"
            If VL_CRED_DESC_EFD.Length > 0 Then
                Texto = Texto & Format(CType(VL_CRED_DESC_EFD, Double), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If VL_CRED_PER_EFD.Length > 0 Then
                Texto = Texto & Format(CType(VL_CRED_PER_EFD, Double), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If VL_CRED_DCOMP_EFD.Length > 0 Then
                Texto = Texto & Format(CType(VL_CRED_DCOMP_EFD, Double), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If VL_CRED_TRANS.Length > 0 Then
                Texto = Texto & Format(CType(VL_CRED_TRANS, Double), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If VL_CRED_OUT.Length > 0 Then
                Texto = Texto & Format(CType(VL_CRED_OUT, Double), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            ' The final balance is the last column, and its trailing pipe closes the line the same
            ' way every record in this class does.
            If SLD_CRED_FIM.Length > 0 Then
                Texto = Texto & Format(CType(SLD_CRED_FIM, Double), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            GravaArquivo(Arquivo, Texto)
            ' The counter is incremented once per written 1500 line, whatever mix of optional
            ' amounts was left empty.
            Conta1500 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema " & "Função" & " Registro 1500" & ": " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes one 1501 line of 21 fields. VL_OPER, VL_BC_COFINS, AliquotaCOFINS and VL_COFINS must
    ''' be numeric text, and DT_OPER goes through DataSPED. The CNPJ is cut to 14 characters and
    ''' written as the last column rather than the first.
    ''' </summary>
    Public Function Registro_1501(Optional ByVal COD_PART As String = "", Optional ByVal COD_ITEM As String = "", Optional ByVal COD_MOD As String = "", Optional ByVal SER As String = "", Optional ByVal SUB_SER As String = "", Optional ByVal NUM_DOC As String = "", Optional ByVal DT_OPER As String = "", Optional ByVal CHV_NFE As String = "", Optional ByVal VL_OPER As String = "", Optional ByVal CFOP As String = "", Optional ByVal NAT_BC_CRED As String = "", Optional ByVal IND_ORIG_CRED As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal COD_CCUS As String = "", Optional ByVal DESC_COMPL As String = "", Optional ByVal PER_ESCRIT As String = "", Optional ByVal CNPJ As String = "") As Boolean Implements SPED_PC.Registro_1501
        Try
            Texto = "|1501|"
            Texto = Texto & COD_PART & "|"
            Texto = Texto & COD_ITEM & "|"
            Texto = Texto & COD_MOD & "|"
            Texto = Texto & SER & "|"
            Texto = Texto & SUB_SER & "|"
            Texto = Texto & NUM_DOC & "|"
            Texto = Texto & DataSPED(DT_OPER, "ddMMyyyy") & "|"
            Texto = Texto & CHV_NFE & "|"
            Texto = Texto & Format(CType(VL_OPER, Double), "0.00") & "|"
            Texto = Texto & CFOP & "|"
            Texto = Texto & NAT_BC_CRED & "|"
            Texto = Texto & IND_ORIG_CRED & "|"
            ' PadLeft fills the code to at least two characters with leading zeros, so 1 becomes
            ' 01 while 50 is kept. Longer values are not shortened.
            Texto = Texto & CstCOFINS.ToString.PadLeft(2, "0"c) & "|"
            Texto = Texto & Format(CType(VL_BC_COFINS, Double), "0.00") & "|"
            Texto = Texto & Format(CType(AliquotaCOFINS, Double), "0.00") & "|"
            Texto = Texto & Format(CType(VL_COFINS, Double), "0.00") & "|"
            Texto = Texto & COD_CTA & "|"
            Texto = Texto & COD_CCUS & "|"
            Texto = Texto & DESC_COMPL & "|"
            Texto = Texto & PER_ESCRIT & "|"
            ' The same 14-character cut as in Registro_1210 applies, only placed at the end of the
            ' line.
            Texto = Texto & Mid(LpNumero(CNPJ), 1, 14) & "|"
            GravaArquivo(Arquivo, Texto)
            Conta1501 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema " & "Função" & " Registro 1501" & ": " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes one 1502 line with three amounts, all required as numeric text and formatted to two
    ''' decimals.
    ''' </summary>
    Public Function Registro_1502(Optional ByVal VL_CRED_COFINS_TRIB_MI As String = "", Optional ByVal VL_CRED_COFINS_NT_MI As String = "", Optional ByVal VL_CRED_COFINS_EXP As String = "") As Boolean Implements SPED_PC.Registro_1502
        Try
            Texto = "|1502|"
            Texto = Texto & Format(CType(VL_CRED_COFINS_TRIB_MI, Double), "0.00") & "|"
            Texto = Texto & Format(CType(VL_CRED_COFINS_NT_MI, Double), "0.00") & "|"
            Texto = Texto & Format(CType(VL_CRED_COFINS_EXP, Double), "0.00") & "|"
            GravaArquivo(Arquivo, Texto)
            Conta1502 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema " & "Função" & " Registro 1502" & ": " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes one 1600 line. The five amounts from VL_CONT_APUR to VL_CONT_EXT are converted
    ''' unconditionally, while the fine, interest and payment date may be empty and then give empty
    ''' fields.
    ''' </summary>
    Public Function Registro_1600(Optional ByVal PER_APUR_ANT As String = "", Optional ByVal NAT_CONT_REC As String = "", Optional ByVal VL_CONT_APUR As String = "", Optional ByVal VL_CRED_COFINS_DESC As String = "", Optional ByVal VL_CONT_DEV As String = "", Optional ByVal VL_OUT_DED As String = "", Optional ByVal VL_CONT_EXT As String = "", Optional ByVal VL_MUL As String = "", Optional ByVal VL_JUR As String = "", Optional ByVal DT_RECOL As String = "") As Boolean Implements SPED_PC.Registro_1600
        Try
            Texto = "|1600|"
            Texto = Texto & PER_APUR_ANT & "|"
            Texto = Texto & NAT_CONT_REC & "|"
            Texto = Texto & Format(CType(VL_CONT_APUR, Double), "0.00") & "|"
            Texto = Texto & Format(CType(VL_CRED_COFINS_DESC, Double), "0.00") & "|"
            Texto = Texto & Format(CType(VL_CONT_DEV, Double), "0.00") & "|"
            Texto = Texto & Format(CType(VL_OUT_DED, Double), "0.00") & "|"
            Texto = Texto & Format(CType(VL_CONT_EXT, Double), "0.00") & "|"
            ' The empty check keeps the column while skipping the conversion, which would
            ' otherwise throw on an empty string.
            If VL_MUL.Length > 0 Then
                Texto = Texto & Format(CType(VL_MUL, Double), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If VL_JUR.Length > 0 Then
                Texto = Texto & Format(CType(VL_JUR, Double), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If DT_RECOL.Length > 0 Then
                ' The date is parsed with CDate under the current culture and reformatted here
                ' directly instead of through DataSPED. For example, a value parsed as 5 March
                ' comes out as 0503 followed by the four-digit year.
                Texto = Texto & Format(CDate(DT_RECOL), "ddMMyyyy") & "|"
            Else
                Texto = Texto & "|"
            End If
            GravaArquivo(Arquivo, Texto)
            Conta1600 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema " & "Função" & " Registro 1600" & ": " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes one 1610 line with the same layout and conversions as Registro_1210, using the COFINS
    ''' code, base, rate and value in place of the PIS ones.
    ''' </summary>
    Public Function Registro_1610(Optional ByVal CNPJ As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal COD_PART As String = "", Optional ByVal DT_OPER As String = "", Optional ByVal VL_OPER As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal DESC_COMPL As String = "") As Boolean Implements SPED_PC.Registro_1610
        Try
            Texto = "|1610|"
            Texto = Texto & Mid(LpNumero(CNPJ), 1, 14) & "|"
            Texto = Texto & CstCOFINS & "|"
            Texto = Texto & COD_PART & "|"
            Texto = Texto & DataSPED(DT_OPER, "ddMMyyyy") & "|"
            Texto = Texto & Format(CType(VL_OPER, Double), "0.00") & "|"
            Texto = Texto & Format(CType(VL_BC_COFINS, Double), "0.00") & "|"
            Texto = Texto & Format(CType(AliquotaCOFINS, Double), "0.00") & "|"
            Texto = Texto & Format(CType(VL_COFINS, Double), "0.00") & "|"
            Texto = Texto & COD_CTA & "|"
            Texto = Texto & DESC_COMPL & "|"
            GravaArquivo(Arquivo, Texto)
            Conta1610 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema " & "Função" & " Registro 1610" & ": " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes one 1620 line whose fields match Registro_1220 one for one; only the record code and
    ''' the counter differ.
    ''' </summary>
    Public Function Registro_1620(Optional ByVal PER_APU_CRED As String = "", Optional ByVal ORIG_CRED As String = "", Optional ByVal COD_CRED As String = "", Optional ByVal VL_CRED As String = "") As Boolean Implements SPED_PC.Registro_1620
        Try
            Texto = "|1620|"
            Texto = Texto & PER_APU_CRED & "|"
            Texto = Texto & ORIG_CRED & "|"
            Texto = Texto & COD_CRED & "|"
            Texto = Texto & Format(CType(VL_CRED, Double), "0.00") & "|"
            GravaArquivo(Arquivo, Texto)
            Conta1620 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema " & "Função" & " Registro 1620" & ": " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes one 1700 line with the same fields and conversions as Registro_1300, counted in
    ''' Conta1700 instead.
    ''' </summary>
    Public Function Registro_1700(Optional ByVal IND_NAT_RET As String = "", Optional ByVal PR_REC_RET As String = "", Optional ByVal VL_RET_APU As String = "", Optional ByVal VL_RET_DED As String = "", Optional ByVal VL_RET_PER As String = "", Optional ByVal VL_RET_DCOMP As String = "", Optional ByVal SLD_RET As String = "") As Boolean Implements SPED_PC.Registro_1700
        Try
            Texto = "|1700|"
            Texto = Texto & IND_NAT_RET & "|"
            Texto = Texto & PR_REC_RET & "|"
            Texto = Texto & Format(CType(VL_RET_APU, Double), "0.00") & "|"
            Texto = Texto & Format(CType(VL_RET_DED, Double), "0.00") & "|"
            Texto = Texto & Format(CType(VL_RET_PER, Double), "0.00") & "|"
            Texto = Texto & Format(CType(VL_RET_DCOMP, Double), "0.00") & "|"
            Texto = Texto & Format(CType(SLD_RET, Double), "0.00") & "|"
            GravaArquivo(Arquivo, Texto)
            Conta1700 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema " & "Função" & " Registro 1700" & ": " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes one 1800 line. REC_RECEB_RET, BC_RET, ALIQ_RET and VL_REC_UNI must be numeric text,
    ''' and REC_FIN_RET is the only amount that may be empty.
    ''' </summary>
    Public Function Registro_1800(Optional ByVal NC_IMOB As String = "", Optional ByVal REC_RECEB_RET As String = "", Optional ByVal REC_FIN_RET As String = "", Optional ByVal BC_RET As String = "", Optional ByVal ALIQ_RET As String = "", Optional ByVal VL_REC_UNI As String = "", Optional ByVal DT_REC_UNI As String = "", Optional ByVal COD_REC As String = "") As Boolean Implements SPED_PC.Registro_1800
        Try
            Texto = "|1800|"
            Texto = Texto & NC_IMOB & "|"
            Texto = Texto & Format(CType(REC_RECEB_RET, Double), "0.00") & "|"
            ' An empty value still appends its pipe, so BC_RET stays in the fifth column counting
            ' the record code.
            If REC_FIN_RET.Length > 0 Then
                Texto = Texto & Format(CType(REC_FIN_RET, Double), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            Texto = Texto & Format(CType(BC_RET, Double), "0.00") & "|"
            Texto = Texto & Format(CType(ALIQ_RET, Double), "0.00") & "|"
            Texto = Texto & Format(CType(VL_REC_UNI, Double), "0.00") & "|"
            ' The receipt date goes through DataSPED, as the dates in 1210, 1501 and 1610 do, with
            ' no empty check of its own.
            Texto = Texto & DataSPED(DT_REC_UNI, "ddMMyyyy") & "|"
            Texto = Texto & COD_REC & "|"
            GravaArquivo(Arquivo, Texto)
            Conta1800 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema " & "Função" & " Registro 1800" & ": " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes one 1809 line holding only the process number and indicator, both copied verbatim. No
    ''' conversion runs, so empty arguments simply produce empty fields.
    ''' </summary>
    Public Function Registro_1809(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_PC.Registro_1809
        Try
            Texto = "|1809|"
            Texto = Texto & NUM_PROC & "|"
            Texto = Texto & IND_PROC & "|"
            GravaArquivo(Arquivo, Texto)
            ' As in every method here, the counter rises only after a successful write, so it
            ' matches the number of 1809 lines actually written.
            Conta1809 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema " & "Função" & " Registro 1809" & ": " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

End Class
