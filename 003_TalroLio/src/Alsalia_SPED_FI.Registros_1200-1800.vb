' Writes one pipe-delimited text line per call for each of the record types 1200 to 1800. Each
' function builds its line in the shared Texto string and passes it, with Arquivo, to
' GravaArquivo. Every field is followed by a pipe, so each line starts with the record code
' between pipes and ends with a pipe. Amounts and rates arrive as strings and become two-decimal
' text through CDbl and Format, and dates are passed to DataSPED with the ddMMyyyy pattern. After
' a normal write, each function adds one to its own counter, such as Conta1200, and returns True.
' Any error shows a message box and gives False with the counter unchanged; an error while the
' line is being built means GravaArquivo is never called.
Imports System.io
Partial Public Class Alsalia_SPED_FI
    Inherits Alsalia_Funcao
    Implements SPED_FI


#Region "Métodos"

    ''' <summary>
    ''' Every field arrives as text. The period and nature fields are copied as given. The five
    ''' amounts up to VL_CONT_EXT are required, because CDbl throws on an empty or non-numeric
    ''' string and control jumps to the Catch. VL_MUL, VL_JUR and DT_RECOL may be empty, and each
    ''' then becomes an empty field. Registro_1600 repeats this exact layout with its own record
    ''' code and counter.
    ''' </summary>
    Public Function Registro_1200(Optional PER_APUR_ANT As String = "", _
                                  Optional NAT_CONT_REC As String = "", _
                                  Optional VL_CONT_APUR As String = "", _
                                  Optional VL_CRED_PIS_DESC As String = "", _
                                  Optional VL_CONT_DEV As String = "", _
                                  Optional VL_OUT_DED As String = "", _
                                  Optional VL_CONT_EXT As String = "", _
                                  Optional VL_MUL As String = "", _
                                  Optional VL_JUR As String = "", _
                                  Optional DT_RECOL As String = "") As Boolean Implements SPED_FI.Registro_1200
        Try
            ' Plain assignment rather than appending restarts the shared Texto, so text left from
            ' a previous call never reaches this line. After the call, Texto holds the last line
            ' built.
            Texto = "|1200|"
            ' Text fields are concatenated verbatim with no checks. A value that contains a pipe
            ' would therefore split into extra fields and shift every later position.
            Texto = Texto & PER_APUR_ANT & "|"
            Texto = Texto & NAT_CONT_REC & "|"
            ' With a culture that uses a period as decimal separator, "12.5" becomes "12.50" and
            ' "3.456" rounds to "3.46". Both CDbl and Format follow the current culture, so the
            ' regional settings decide which separator is read and which one is written.
            Texto = Texto & Format(CDbl(VL_CONT_APUR), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CRED_PIS_DESC), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CONT_DEV), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_OUT_DED), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CONT_EXT), "0.00") & "|"
            ' An empty VL_MUL still emits its pipe, so the field count stays fixed and later
            ' fields keep their positions. For example, VL_CONT_EXT "0" followed by three empty
            ' optional fields ends the line as "0.00||||". Passing Nothing instead of "" makes
            ' .Length throw, and control reaches the Catch.
            If VL_MUL.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_MUL), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If VL_JUR.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_JUR), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If DT_RECOL.Length > 0 Then
                ' DataSPED receives the raw string and the ddMMyyyy pattern, and whatever it
                ' returns is written as the date field.
                Texto = Texto & DataSPED(DT_RECOL, "ddMMyyyy") & "|"
            Else
                Texto = Texto & "|"
            End If
            ' Writing happens only once the line is fully assembled, so a conversion failure in
            ' any earlier step leaves no partial record behind.
            GravaArquivo(Arquivo, Texto)
            ' The counter rises only after GravaArquivo returns normally. It therefore counts
            ' lines handed to the writer, not attempted calls.
            Conta1200 += 1
            Return True
        Catch ex As Exception
            ' Style 16 shows a critical, modal box and stops the run until it is closed. The
            ' exception is not thrown again; the caller learns that this line is missing from the
            ' False result.
            MsgBox("Erro no sistema Função Registro 1200: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Follows the same pattern for record 1210. CNPJ, CstPIS, COD_PART, COD_CTA and DESC_COMPL are
    ''' copied unchanged, and CstPIS is not zero-padded. DT_OPER always goes to DataSPED, even when
    ''' empty. AliquotaPIS is the only numeric field that may be left empty.
    ''' </summary>
    Public Function Registro_1210(Optional CNPJ As String = "", _
                                  Optional CstPIS As String = "", _
                                  Optional COD_PART As String = "", _
                                  Optional DT_OPER As String = "", _
                                  Optional VL_OPER As String = "", _
                                  Optional VL_BC_PIS As String = "", _
                                  Optional AliquotaPIS As String = "", _
                                  Optional VL_PIS As String = "", _
                                  Optional COD_CTA As String = "", _
                                  Optional DESC_COMPL As String = "") As Boolean Implements SPED_FI.Registro_1210
        Try
            Texto = "|1210|"
            Texto = Texto & CNPJ & "|"
            Texto = Texto & CstPIS & "|"
            Texto = Texto & COD_PART & "|"
            Texto = Texto & DataSPED(DT_OPER, "ddMMyyyy") & "|"
            Texto = Texto & Format(CDbl(VL_OPER), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_BC_PIS), "0.00") & "|"
            ' VL_OPER, VL_BC_PIS and VL_PIS have no such check and must parse. If any of them
            ' fails, the whole line is dropped.
            If AliquotaPIS.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            Texto = Texto & Format(CDbl(VL_PIS), "0.00") & "|"
            Texto = Texto & COD_CTA & "|"
            Texto = Texto & DESC_COMPL & "|"
            GravaArquivo(Arquivo, Texto)
            Conta1210 += 1
            Return True
        Catch ex As Exception
            ' No Return follows, so after the message the function falls out of the Catch and
            ' returns the default Boolean, False. This matches the explicit Return False in
            ' Registro_1200, and every later function in this file ends the same way.
            MsgBox("Erro no sistema Função Registro 1210: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Builds the shortest layout here: three text fields copied as given and one required amount.
    ''' An empty VL_CRED makes CDbl throw, so nothing is written and Conta1220 stays unchanged.
    ''' Registro_1620 builds the same layout.
    ''' </summary>
    Public Function Registro_1220(Optional PER_APU_CRED As String = "", _
                                  Optional ORIG_CRED As String = "", _
                                  Optional COD_CRED As String = "", _
                                  Optional VL_CRED As String = "") As Boolean Implements SPED_FI.Registro_1220
        Try
            Texto = "|1220|"
            Texto = Texto & PER_APU_CRED & "|"
            Texto = Texto & ORIG_CRED & "|"
            Texto = Texto & COD_CRED & "|"
            Texto = Texto & Format(CDbl(VL_CRED), "0.00") & "|"
            GravaArquivo(Arquivo, Texto)
            Conta1220 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1220: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Takes two leading text fields and five amounts, all of them required. None of the amounts
    ''' has the empty-field branch used elsewhere, so a zero must be passed as a number; for
    ''' example, "0" is written as "0.00". Registro_1700 builds the identical layout.
    ''' </summary>
    Public Function Registro_1300(Optional IND_NAT_RET As String = "", _
                                  Optional PR_REC_RET As String = "", _
                                  Optional VL_RET_APU As String = "", _
                                  Optional VL_RET_DED As String = "", _
                                  Optional VL_RET_PER As String = "", _
                                  Optional VL_RET_DCOMP As String = "", _
                                  Optional SLD_RET As String = "") As Boolean Implements SPED_FI.Registro_1300
        Try
            Texto = "|1300|"
            Texto = Texto & IND_NAT_RET & "|"
            Texto = Texto & PR_REC_RET & "|"
            Texto = Texto & Format(CDbl(VL_RET_APU), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_RET_DED), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_RET_PER), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_RET_DCOMP), "0.00") & "|"
            ' SLD_RET is formatted from the caller's string and is not computed from the amounts
            ' before it. Any balance relation between them is left to the caller.
            Texto = Texto & Format(CDbl(SLD_RET), "0.00") & "|"
            GravaArquivo(Arquivo, Texto)
            Conta1300 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1300: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Holds the widest set of optional values in this file. VL_CRED_APU, VL_TOT_CRED_APU,
    ''' VL_CRED_DESC_PA_ANT and SD_CRED_DISP_EFD are required amounts, while the nine other amounts
    ''' fall back to an empty field when given an empty string. Seventeen fields always follow the
    ''' record code, in parameter order.
    ''' </summary>
    Public Function Registro_1500(Optional PER_APU_CRED As String = "", _
                                  Optional ORIG_CRED As String = "", _
                                  Optional CNPJ_SUC As String = "", _
                                  Optional COD_CRED As String = "", _
                                  Optional VL_CRED_APU As String = "", _
                                  Optional VL_CRED_EXT_APU As String = "", _
                                  Optional VL_TOT_CRED_APU As String = "", _
                                  Optional VL_CRED_DESC_PA_ANT As String = "", _
                                  Optional VL_CRED_PER_PA_ANT As String = "", _
                                  Optional VL_CRED_DCOMP_PA_ANT As String = "", _
                                  Optional SD_CRED_DISP_EFD As String = "", _
                                  Optional VL_CRED_DESC_EFD As String = "", _
                                  Optional VL_CRED_PER_EFD As String = "", _
                                  Optional VL_CRED_DCOMP_EFD As String = "", _
                                  Optional VL_CRED_TRANS As String = "", _
                                  Optional VL_CRED_OUT As String = "", _
                                  Optional SLD_CRED_FIM As String = "") As Boolean Implements SPED_FI.Registro_1500
        Try
            Texto = "|1500|"
            Texto = Texto & PER_APU_CRED & "|"
            Texto = Texto & ORIG_CRED & "|"
            Texto = Texto & CNPJ_SUC & "|"
            Texto = Texto & COD_CRED & "|"
            Texto = Texto & Format(CDbl(VL_CRED_APU), "0.00") & "|"
            ' Each optional block checks Length first, so CDbl never sees an empty string. A
            ' whitespace-only value such as " " has length 1 and still reaches CDbl.
            If VL_CRED_EXT_APU.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_CRED_EXT_APU), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            ' This amount has no empty check, unlike its neighbours, so an empty VL_TOT_CRED_APU
            ' aborts the whole record.
            Texto = Texto & Format(CDbl(VL_TOT_CRED_APU), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CRED_DESC_PA_ANT), "0.00") & "|"
            If VL_CRED_PER_PA_ANT.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_CRED_PER_PA_ANT), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If VL_CRED_DCOMP_PA_ANT.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_CRED_DCOMP_PA_ANT), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            ' SD_CRED_DISP_EFD is also required, even though every amount after it up to
            ' SLD_CRED_FIM is optional.
            Texto = Texto & Format(CDbl(SD_CRED_DISP_EFD), "0.00") & "|"
            If VL_CRED_DESC_EFD.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_CRED_DESC_EFD), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If VL_CRED_PER_EFD.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_CRED_PER_EFD), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If VL_CRED_DCOMP_EFD.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_CRED_DCOMP_EFD), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If VL_CRED_TRANS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_CRED_TRANS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If VL_CRED_OUT.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_CRED_OUT), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If SLD_CRED_FIM.Length > 0 Then
                Texto = Texto & Format(CDbl(SLD_CRED_FIM), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            GravaArquivo(Arquivo, Texto)
            Conta1500 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1500: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Produces twenty-one fields after the code, in parameter order. Only DT_OPER, CstCOFINS and
    ''' the four amounts are transformed; the rest are copied verbatim. All four amounts, the rate
    ''' included, are required here.
    ''' </summary>
    Public Function Registro_1501(Optional COD_PART As String = "", _
                                  Optional COD_ITEM As String = "", _
                                  Optional COD_MOD As String = "", _
                                  Optional SER As String = "", _
                                  Optional SUB_SER As String = "", _
                                  Optional NUM_DOC As String = "", _
                                  Optional DT_OPER As String = "", _
                                  Optional CHV_NFE As String = "", _
                                  Optional VL_OPER As String = "", _
                                  Optional CFOP As String = "", _
                                  Optional NAT_BC_CRED As String = "", _
                                  Optional IND_ORIG_CRED As String = "", _
                                  Optional CstCOFINS As String = "", _
                                  Optional VL_BC_COFINS As String = "", _
                                  Optional AliquotaCOFINS As String = "", _
                                  Optional VL_COFINS As String = "", _
                                  Optional COD_CTA As String = "", _
                                  Optional COD_CCUS As String = "", _
                                  Optional DESC_COMPL As String = "", _
                                  Optional PER_ESCRIT As String = "", _
                                  Optional CNPJ As String = "") As Boolean Implements SPED_FI.Registro_1501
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
            Texto = Texto & Format(CDbl(VL_OPER), "0.00") & "|"
            Texto = Texto & CFOP & "|"
            Texto = Texto & NAT_BC_CRED & "|"
            Texto = Texto & IND_ORIG_CRED & "|"
            ' PadLeft widens short codes: "1" becomes "01" and an empty string becomes "00". A
            ' code of two or more characters is kept as is.
            Texto = Texto & CstCOFINS.ToString.PadLeft(2, "0") & "|"
            Texto = Texto & Format(CDbl(VL_BC_COFINS), "0.00") & "|"
            ' The COFINS rate has no empty check here, so an empty AliquotaCOFINS sends the call
            ' to the Catch.
            Texto = Texto & Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_COFINS), "0.00") & "|"
            Texto = Texto & COD_CTA & "|"
            Texto = Texto & COD_CCUS & "|"
            Texto = Texto & DESC_COMPL & "|"
            Texto = Texto & PER_ESCRIT & "|"
            Texto = Texto & CNPJ & "|"
            GravaArquivo(Arquivo, Texto)
            Conta1501 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1501: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Takes three required amounts and no text fields. Any empty or non-numeric argument aborts
    ''' the record without writing.
    ''' </summary>
    Public Function Registro_1502(Optional VL_CRED_COFINS_TRIB_MI As String = "", _
                                  Optional VL_CRED_COFINS_NT_MI As String = "", _
                                  Optional VL_CRED_COFINS_EXP As String = "") As Boolean Implements SPED_FI.Registro_1502
        Try
            Texto = "|1502|"
            Texto = Texto & Format(CDbl(VL_CRED_COFINS_TRIB_MI), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CRED_COFINS_NT_MI), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CRED_COFINS_EXP), "0.00") & "|"
            GravaArquivo(Arquivo, Texto)
            Conta1502 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1502: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function


    ''' <summary>
    ''' Matches Registro_1200 field for field. The two differ only in the record code, the name of
    ''' the fourth parameter and the counter they increment, so a layout change made to one is not
    ''' picked up by the other.
    ''' </summary>
    Public Function Registro_1600(Optional PER_APUR_ANT As String = "", _
                                  Optional NAT_CONT_REC As String = "", _
                                  Optional VL_CONT_APUR As String = "", _
                                  Optional VL_CRED_COFINS_DESC As String = "", _
                                  Optional VL_CONT_DEV As String = "", _
                                  Optional VL_OUT_DED As String = "", _
                                  Optional VL_CONT_EXT As String = "", _
                                  Optional VL_MUL As String = "", _
                                  Optional VL_JUR As String = "", _
                                  Optional DT_RECOL As String = "") As Boolean Implements SPED_FI.Registro_1600
        Try
            ' Restarting Texto here plays the same role as in Registro_1200: a failure later in
            ' this function leaves Texto partly built, but it is never written.
            Texto = "|1600|"
            Texto = Texto & PER_APUR_ANT & "|"
            Texto = Texto & NAT_CONT_REC & "|"
            Texto = Texto & Format(CDbl(VL_CONT_APUR), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CRED_COFINS_DESC), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CONT_DEV), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_OUT_DED), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CONT_EXT), "0.00") & "|"
            If VL_MUL.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_MUL), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If VL_JUR.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_JUR), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            ' As in Registro_1200, an empty DT_RECOL skips DataSPED entirely and only its pipe is
            ' written.
            If DT_RECOL.Length > 0 Then
                Texto = Texto & DataSPED(DT_RECOL, "ddMMyyyy") & "|"
            Else
                Texto = Texto & "|"
            End If
            GravaArquivo(Arquivo, Texto)
            Conta1600 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1600: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function


    ''' <summary>
    ''' Mirrors Registro_1210, except that AliquotaCOFINS is required here, so every amount must
    ''' parse. CstCOFINS is copied without the padding that Registro_1501 applies.
    ''' </summary>
    Public Function Registro_1610(Optional CNPJ As String = "", _
                                  Optional CstCOFINS As String = "", _
                                  Optional COD_PART As String = "", _
                                  Optional DT_OPER As String = "", _
                                  Optional VL_OPER As String = "", _
                                  Optional VL_BC_COFINS As String = "", _
                                  Optional AliquotaCOFINS As String = "", _
                                  Optional VL_COFINS As String = "", _
                                  Optional COD_CTA As String = "", _
                                  Optional DESC_COMPL As String = "") As Boolean Implements SPED_FI.Registro_1610
        Try
            Texto = "|1610|"
            Texto = Texto & CNPJ & "|"
            Texto = Texto & CstCOFINS & "|"
            Texto = Texto & COD_PART & "|"
            ' DT_OPER is passed to DataSPED unconditionally; no empty-string branch is written for
            ' it.
            Texto = Texto & DataSPED(DT_OPER, "ddMMyyyy") & "|"
            Texto = Texto & Format(CDbl(VL_OPER), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_BC_COFINS), "0.00") & "|"
            Texto = Texto & Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_COFINS), "0.00") & "|"
            Texto = Texto & COD_CTA & "|"
            Texto = Texto & DESC_COMPL & "|"
            GravaArquivo(Arquivo, Texto)
            Conta1610 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1610: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function


    ''' <summary>
    ''' Uses the same four-field layout as Registro_1220, counted separately in Conta1620.
    ''' </summary>
    Public Function Registro_1620(Optional PER_APU_CRED As String = "", _
                                  Optional ORIG_CRED As String = "", _
                                  Optional COD_CRED As String = "", _
                                  Optional VL_CRED As String = "") As Boolean Implements SPED_FI.Registro_1620
        Try
            Texto = "|1620|"
            Texto = Texto & PER_APU_CRED & "|"
            Texto = Texto & ORIG_CRED & "|"
            Texto = Texto & COD_CRED & "|"
            Texto = Texto & Format(CDbl(VL_CRED), "0.00") & "|"
            GravaArquivo(Arquivo, Texto)
            Conta1620 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1620: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function


    ''' <summary>
    ''' Uses the same seven-field layout as Registro_1300. All five amounts are required, and the
    ''' result is counted in Conta1700.
    ''' </summary>
    Public Function Registro_1700(Optional IND_NAT_RET As String = "", _
                                      Optional PR_REC_RET As String = "", _
                                      Optional VL_RET_APU As String = "", _
                                      Optional VL_RET_DED As String = "", _
                                      Optional VL_RET_PER As String = "", _
                                      Optional VL_RET_DCOMP As String = "", _
                                      Optional SLD_RET As String = "") As Boolean Implements SPED_FI.Registro_1700
        Try
            Texto = "|1700|"
            Texto = Texto & IND_NAT_RET & "|"
            Texto = Texto & PR_REC_RET & "|"
            Texto = Texto & Format(CDbl(VL_RET_APU), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_RET_DED), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_RET_PER), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_RET_DCOMP), "0.00") & "|"
            Texto = Texto & Format(CDbl(SLD_RET), "0.00") & "|"
            GravaArquivo(Arquivo, Texto)
            Conta1700 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1700: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' NC_IMOB and COD_REC are copied as text. Of the five amounts, REC_FIN_RET is the only
    ''' optional one, and DT_REC_UNI is always passed to DataSPED, even when empty.
    ''' </summary>
    Public Function Registro_1800(Optional NC_IMOB As String = "", _
                                  Optional REC_RECEB_RET As String = "", _
                                  Optional REC_FIN_RET As String = "", _
                                  Optional BC_RET As String = "", _
                                  Optional ALIQ_RET As String = "", _
                                  Optional VL_REC_UNI As String = "", _
                                  Optional DT_REC_UNI As String = "", _
                                  Optional COD_REC As String = "") As Boolean Implements SPED_FI.Registro_1800
        Try
            Texto = "|1800|"
            Texto = Texto & NC_IMOB & "|"
            Texto = Texto & Format(CDbl(REC_RECEB_RET), "0.00") & "|"
            ' An empty REC_FIN_RET leaves an empty third field, so BC_RET still lands in the
            ' fourth position.
            If REC_FIN_RET.Length > 0 Then
                Texto = Texto & Format(CDbl(REC_FIN_RET), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            Texto = Texto & Format(CDbl(BC_RET), "0.00") & "|"
            ' The rate uses the same two-decimal mask as the amounts. With a period as decimal
            ' separator, "1.5" is written as "1.50" and "1.234" as "1.23".
            Texto = Texto & Format(CDbl(ALIQ_RET), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_REC_UNI), "0.00") & "|"
            Texto = Texto & DataSPED(DT_REC_UNI, "ddMMyyyy") & "|"
            Texto = Texto & COD_REC & "|"
            GravaArquivo(Arquivo, Texto)
            ' Conta1800 changes only when the whole line was built and written, as with every
            ' other counter here.
            Conta1800 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1800: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

#End Region

End Class
