' Builds and writes the pipe-delimited lines for block D records D350 through D609 and the closing
' D990 line. Each Registro_ method rebuilds the shared Texto buffer from scratch: it starts with
' the register code, appends each argument in a fixed position followed by a pipe, hands the
' finished line to GravaArquivo with the shared Arquivo target, and raises its own Conta counter.
' Numeric text goes through CDbl and Format, dates go through DataSPED, and codes are copied as
' given. Registro_D990 has to run after every other block D line has been written, because it adds
' up all block D counters, including ContaD001 through ContaD309, into its line count. Errors are
' shown in a message box, and the method returns False without writing or counting the line.
Partial Public Class Alsalia_SPED_FI
    Inherits Alsalia_Funcao
    Implements SPED_FI

    ''' <summary>
    ''' Writes one D350 line with 22 positional fields after the register code, so a complete line
    ''' holds 24 pipes. GT_FIN and VL_BRT go through CDbl with no length check. A blank or
    ''' non-numeric value therefore throws, the catch runs, and no line is written or counted. The
    ''' PIS and COFINS amounts are optional and become empty fields when blank.
    ''' </summary>
    Public Function Registro_D350(Optional ByVal COD_MOD As String = "",
                                  Optional ByVal ECF_MOD As String = "",
                                  Optional ByVal ECF_FAB As String = "",
                                  Optional ByVal DT_DOC As String = "",
                                  Optional ByVal CRO As String = "",
                                  Optional ByVal CRZ As String = "",
                                  Optional ByVal NUM_COO_FIN As String = "",
                                  Optional ByVal GT_FIN As String = "",
                                  Optional ByVal VL_BRT As String = "",
                                  Optional ByVal CstPIS As String = "",
                                  Optional ByVal VL_BC_PIS As String = "",
                                  Optional ByVal AliquotaPIS As String = "",
                                  Optional ByVal QUANT_BC_PIS As String = "",
                                  Optional ByVal AliquotaPIS_QUANT As String = "",
                                  Optional ByVal VL_PIS As String = "",
                                  Optional ByVal CstCOFINS As String = "",
                                  Optional ByVal VL_BC_COFINS As String = "",
                                  Optional ByVal AliquotaCOFINS As String = "",
                                  Optional ByVal QUANT_BC_COFINS As String = "",
                                  Optional ByVal AliquotaCOFINS_QUANT As String = "",
                                  Optional ByVal VL_COFINS As String = "",
                                  Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_FI.Registro_D350

        ' Texto is reassigned here rather than appended to, so whatever the previous record left
        ' in the shared buffer is discarded before this line is built.
        Try
            'REGISTRO
            Texto = "|D350|"

            'COD_MOD
            Texto = Texto & COD_MOD & "|"

            'ECF_MOD
            Texto = Texto & ECF_MOD & "|"

            'ECF_FAB
            Texto = Texto & ECF_FAB & "|"

            'DT_DOC
            Texto = Texto & DataSPED(DT_DOC, "ddMMyyyy") & "|"

            'CRO
            Texto = Texto & CRO & "|"

            'CRZ
            Texto = Texto & CRZ & "|"

            'NUM_COO_FIN
            Texto = Texto & NUM_COO_FIN & "|"

            'GT_FIN
            Texto = Texto & Format(CDbl(GT_FIN), "0.00") & "|"

            'VL_BRT
            Texto = Texto & Format(CDbl(VL_BRT), "0.00") & "|"

            'CstPIS
            Texto = Texto & CstPIS & "|"

            'VL_BC_PIS
            If VL_BC_PIS.Length > 0 Then
                ' "0.00" rounds to two decimals with no thousands separator. It uses the current
                ' culture's decimal mark, as CDbl does when reading. Example: "1234,567" under a
                ' comma-decimal culture becomes "1234,57". Rates get the same two decimals, so 1.6525
                ' becomes 1.65, except the per-unit rates, which keep up to four, and the quantities,
                ' which keep up to three.
                Texto = Texto & Format(CDbl(VL_BC_PIS), "0.00") & "|"
            Else
                ' A blank optional value still writes its pipe and leaves an empty field, so every
                ' later field keeps its position. Dropping this pipe would shift every later field
                ' one slot to the left.
                Texto = Texto & "|"
            End If

            'ALIQ_PIS
            If AliquotaPIS.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'QUANT_BC_PIS
            If QUANT_BC_PIS.Length > 0 Then
                ' "0.00#" writes at least two and at most three decimals: 12.5 becomes 12.50 and
                ' 12.3456 rounds to 12.346.
                Texto = Texto & Format(CDbl(QUANT_BC_PIS), "0.00#") & "|"
            Else
                Texto = Texto & "|"
            End If

            'ALIQ_PIS_QUANT
            If AliquotaPIS_QUANT.Length > 0 Then
                ' "0.00##" keeps two to four decimals: 0.8 becomes 0.80, 0.8257 stays 0.8257, and
                ' 1.23456 rounds to 1.2346.
                Texto = Texto & Format(CDbl(AliquotaPIS_QUANT), "0.00##") & "|"
            Else
                Texto = Texto & "|"
            End If

            'VL_PIS
            If VL_PIS.Length > 0 Then
                ' VL_PIS is formatted from the caller's text and is not recomputed from the base
                ' and rate above, so the line carries whatever tax amount the caller supplies.
                Texto = Texto & Format(CDbl(VL_PIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'CstCOFINS
            Texto = Texto & CstCOFINS & "|"

            'VL_BC_COFINS
            If VL_BC_COFINS.Length > 0 Then
                ' The COFINS fields use the same masks, in the same order, as the PIS fields
                ' above. A change to one group's format usually needs the matching change in the
                ' other to keep the two groups consistent.
                Texto = Texto & Format(CDbl(VL_BC_COFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'ALIQ_COFINS
            If AliquotaCOFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'QUANT_BC_COFINS
            If QUANT_BC_COFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(QUANT_BC_COFINS), "0.00#") & "|"
            Else
                Texto = Texto & "|"
            End If

            'ALIQ_COFINS_QUANT
            If AliquotaCOFINS_QUANT.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaCOFINS_QUANT), "0.00##") & "|"
            Else
                Texto = Texto & "|"
            End If

            'VL_COFINS
            If VL_COFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_COFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'COD_CTA
            Texto = Texto & COD_CTA & "|"


            ' The line is written before the counter is raised. If GravaArquivo throws, the catch
            ' skips the increment, and the D990 total does not include a line that was never
            ' written.
            GravaArquivo(Arquivo, Texto)

            ' ContaD350 feeds the sum in Registro_D990, and each successful call adds exactly one
            ' to it.
            ContaD350 += 1

            ' Assigning to the function name sets the return value. On any exception this line is
            ' skipped, and the Boolean default, False, is returned.
            Registro_D350 = True

        Catch ex As Exception

            ' Inside a Catch, VB fills the Err object from the caught exception, so Err.Number and
            ' Err.Description describe it. The message box waits until the user closes it, and the
            ' exception is not rethrown.
            MsgBox("Erro no sistema Função Registro D350: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
    ''' <summary>
    ''' Writes a two-field process-reference line with both values copied as given: NUM_PROC "123"
    ''' and IND_PROC "1" produce |D359|123|1|. Passing Nothing instead of a string still works here,
    ''' because &amp; treats Nothing as an empty string.
    ''' </summary>
    Public Function Registro_D359(Optional ByVal NUM_PROC As String = "",
                                  Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_FI.Registro_D359

        Try
            'REGISTRO
            Texto = "|D359|"

            'NUM_PROC
            Texto = Texto & NUM_PROC & "|"

            'IND_PROC
            Texto = Texto & IND_PROC & "|"

            GravaArquivo(Arquivo, Texto)

            ' Only a line that was written reaches this increment, so ContaD359 matches the number
            ' of D359 lines in the file.
            ContaD359 += 1
            Registro_D359 = True

        Catch ex As Exception

            MsgBox("Erro no sistema Função Registro D359: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
    ''' <summary>
    ''' Writes one D500 line with 21 fields after the register code. VL_DOC and VL_SERV are
    ''' converted without a length check, so a blank value throws and nothing is written. The other
    ''' amounts are optional. Both DT_DOC and DT_A_P go through DataSPED with the same ddMMyyyy
    ''' pattern.
    ''' </summary>
    Public Function Registro_D500(Optional ByVal IND_OPER As String = "",
                                  Optional ByVal IND_EMIT As String = "",
                                  Optional ByVal COD_PART As String = "",
                                  Optional ByVal COD_MOD As String = "",
                                  Optional ByVal COD_SIT As String = "",
                                  Optional ByVal SER As String = "",
                                  Optional ByVal SUBSERIE As String = "",
                                  Optional ByVal NUM_DOC As String = "",
                                  Optional ByVal DT_DOC As String = "",
                                  Optional ByVal DT_A_P As String = "",
                                  Optional ByVal VL_DOC As String = "",
                                  Optional ByVal VL_DESC As String = "",
                                  Optional ByVal VL_SERV As String = "",
                                  Optional ByVal VL_SERV_NT As String = "",
                                  Optional ByVal VL_TERC As String = "",
                                  Optional ByVal VL_DA As String = "",
                                  Optional ByVal VL_BC_ICMS As String = "",
                                  Optional ByVal VL_ICMS As String = "",
                                  Optional ByVal COD_INF As String = "",
                                  Optional ByVal VL_PIS As String = "",
                                  Optional ByVal VL_COFINS As String = "") As Boolean Implements SPED_FI.Registro_D500

        Try
            'REGISTRO
            Texto = "|D500|"

            'IND_OPER
            Texto = Texto & IND_OPER & "|"

            'IND_EMIT
            Texto = Texto & IND_EMIT & "|"

            'COD_PART
            Texto = Texto & COD_PART & "|"

            'COD_MOD
            Texto = Texto & COD_MOD & "|"

            'COD_SIT
            Texto = Texto & COD_SIT & "|"

            'SER
            Texto = Texto & SER & "|"

            'SUBSERIE
            Texto = Texto & SUBSERIE & "|"

            'NUM_DOC
            Texto = Texto & NUM_DOC & "|"

            'DT_DOC
            Texto = Texto & DataSPED(DT_DOC, "ddMMyyyy") & "|"

            'DT_A_P
            Texto = Texto & DataSPED(DT_A_P, "ddMMyyyy") & "|"

            'VL_DOC
            Texto = Texto & Format(CDbl(VL_DOC), "0.00") & "|"

            'VL_DESC
            If VL_DESC.Length > 0 Then
                ' Optional numeric fields read Length first. Passing Nothing instead of ""
                ' therefore raises a NullReferenceException here, which the catch turns into a
                ' message and a False result.
                Texto = Texto & Format(CDbl(VL_DESC), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'VL_SERV
            Texto = Texto & Format(CDbl(VL_SERV), "0.00") & "|"

            'VL_SERV_NT
            If VL_SERV_NT.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_SERV_NT), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'VL_TERC
            If VL_TERC.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_TERC), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'VL_DA
            If VL_DA.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_DA), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'VL_BC_ICMS
            If VL_BC_ICMS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_BC_ICMS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'VL_ICMS
            If VL_ICMS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_ICMS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'COD_INF
            Texto = Texto & COD_INF & "|"

            'VL_PIS
            If VL_PIS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_PIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'VL_COFINS
            If VL_COFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_COFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            ' The write happens only after all 21 fields have been appended, so a failure in any
            ' conversion leaves the file without a partial D500 line.
            GravaArquivo(Arquivo, Texto)

            ' The increment follows the write, so a D500 that failed in GravaArquivo is not
            ' counted in the D990 total.
            ContaD500 += 1
            Registro_D500 = True

        Catch ex As Exception

            MsgBox("Erro no sistema Função Registro D500: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
    ''' <summary>
    ''' Writes one PIS line with seven fields. VL_ITEM is required, while the base, rate and tax may
    ''' be blank. Under a culture whose decimal mark is a period, CstPIS "50", VL_ITEM "100",
    ''' NAT_BC_CRED "13", rate "1.65", tax "1.65", blank base and blank account give
    ''' |D501|50|100.00|13||1.65|1.65||.
    ''' </summary>
    Public Function Registro_D501(Optional ByVal CstPIS As String = "",
                                  Optional ByVal VL_ITEM As String = "",
                                  Optional ByVal NAT_BC_CRED As String = "",
                                  Optional ByVal VL_BC_PIS As String = "",
                                  Optional ByVal AliquotaPIS As String = "",
                                  Optional ByVal VL_PIS As String = "",
                                  Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_FI.Registro_D501

        Try
            'REGISTRO
            Texto = "|D501|"

            'CstPIS
            Texto = Texto & CstPIS & "|"

            'VL_ITEM
            Texto = Texto & Format(CDbl(VL_ITEM), "0.00") & "|"

            'NAT_BC_CRED
            Texto = Texto & NAT_BC_CRED & "|"

            'VL_BC_PIS
            If VL_BC_PIS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_BC_PIS), "0.00") & "|"
            Else
                ' The empty field keeps AliquotaPIS in the fifth slot even when no base is
                ' supplied.
                Texto = Texto & "|"
            End If

            'AliquotaPIS
            If AliquotaPIS.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'VL_PIS
            If VL_PIS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_PIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'COD_CTA
            Texto = Texto & COD_CTA & "|"

            ' Each call writes exactly one line, so several D501 lines for one D500 need one call
            ' each, made in the order they should appear.
            GravaArquivo(Arquivo, Texto)

            ContaD501 += 1
            Registro_D501 = True

        Catch ex As Exception

            MsgBox("Erro no sistema Função Registro D501: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
    ''' <summary>
    ''' Uses the same seven-field layout as Registro_D501, but for COFINS: VL_ITEM is required and
    ''' the base, rate and tax are optional. Only the register code, the parameter names and the
    ''' counter differ.
    ''' </summary>
    Public Function Registro_D505(Optional ByVal CstCOFINS As String = "",
                                  Optional ByVal VL_ITEM As String = "",
                                  Optional ByVal NAT_BC_CRED As String = "",
                                  Optional ByVal VL_BC_COFINS As String = "",
                                  Optional ByVal AliquotaCOFINS As String = "",
                                  Optional ByVal VL_COFINS As String = "",
                                  Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_FI.Registro_D505

        Try
            'REGISTRO
            Texto = "|D505|"

            'CstCOFINS
            Texto = Texto & CstCOFINS & "|"

            'VL_ITEM
            Texto = Texto & Format(CDbl(VL_ITEM), "0.00") & "|"

            'NAT_BC_CRED
            Texto = Texto & NAT_BC_CRED & "|"

            'VL_BC_COFINS
            If VL_BC_COFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_BC_COFINS), "0.00") & "|"
            Else
                ' A blank COFINS base still leaves its empty field, so the rate and tax stay in
                ' their fixed positions.
                Texto = Texto & "|"
            End If

            'AliquotaCOFINS
            If AliquotaCOFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'VL_COFINS
            If VL_COFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_COFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'COD_CTA
            Texto = Texto & COD_CTA & "|"

            GravaArquivo(Arquivo, Texto)

            ' ContaD505 is counted separately from ContaD501, and both are added into the D990
            ' total.
            ContaD505 += 1
            Registro_D505 = True

        Catch ex As Exception

            MsgBox("Erro no sistema Função Registro D505: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
    ''' <summary>
    ''' Writes a two-field process-reference line in the same shape as D359 and D609. NUM_PROC and
    ''' IND_PROC are copied without any formatting, so their text appears unchanged between the
    ''' pipes.
    ''' </summary>
    Public Function Registro_D509(Optional ByVal NUM_PROC As String = "",
                                  Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_FI.Registro_D509

        Try
            'REGISTRO
            Texto = "|D509|"

            'NUM_PROC
            Texto = Texto & NUM_PROC & "|"

            'IND_PROC
            Texto = Texto & IND_PROC & "|"

            GravaArquivo(Arquivo, Texto)

            ' ContaD509 is raised only after a successful write, in the same order as the other
            ' register methods.
            ContaD509 += 1
            Registro_D509 = True

        Catch ex As Exception

            MsgBox("Erro no sistema Função Registro D509: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
    ''' <summary>
    ''' Writes one D600 line with 18 fields after the register code. The layout has no COD_INF or
    ''' COD_CTA field and closes with the PIS and COFINS amounts. VL_DOC and VL_SERV are required
    ''' numbers, while the other amounts may be blank.
    ''' </summary>
    Public Function Registro_D600(Optional ByVal COD_MOD As String = "",
                                  Optional ByVal COD_MUN As String = "",
                                  Optional ByVal SER As String = "",
                                  Optional ByVal SUBSERIE As String = "",
                                  Optional ByVal IND_REC As String = "",
                                  Optional ByVal QTD_CONS As String = "",
                                  Optional ByVal DT_DOC_INI As String = "",
                                  Optional ByVal DT_DOC_FIN As String = "",
                                  Optional ByVal VL_DOC As String = "",
                                  Optional ByVal VL_DESC As String = "",
                                  Optional ByVal VL_SERV As String = "",
                                  Optional ByVal VL_SERV_NT As String = "",
                                  Optional ByVal VL_TERC As String = "",
                                  Optional ByVal VL_DA As String = "",
                                  Optional ByVal VL_BC_ICMS As String = "",
                                  Optional ByVal VL_ICMS As String = "",
                                  Optional ByVal VL_PIS As String = "",
                                  Optional ByVal VL_COFINS As String = "") As Boolean Implements SPED_FI.Registro_D600

        Try
            'REGISTRO
            Texto = "|D600|"

            'COD_MOD
            Texto = Texto & COD_MOD & "|"

            'COD_MUN
            Texto = Texto & COD_MUN & "|"

            'SER
            Texto = Texto & SER & "|"

            'SUBSERIE
            Texto = Texto & SUBSERIE & "|"

            'IND_REC
            Texto = Texto & IND_REC & "|"

            'QTD_CONS
            Texto = Texto & QTD_CONS & "|"

            'DT_DOC_INI 
            Texto = Texto & DataSPED(DT_DOC_INI, "ddMMyyyy") & "|"

            'DT_DOC_FIN
            Texto = Texto & DataSPED(DT_DOC_FIN, "ddMMyyyy") & "|"

            'VL_DOC
            Texto = Texto & Format(CDbl(VL_DOC), "0.00") & "|"

            'VL_DESC
            If VL_DESC.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_DESC), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'VL_SERV
            Texto = Texto & Format(CDbl(VL_SERV), "0.00") & "|"

            'VL_SERV_NT
            If VL_SERV_NT.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_SERV_NT), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'VL_TERC
            If VL_TERC.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_TERC), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'VL_DA
            If VL_DA.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_DA), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'VL_BC_ICMS
            If VL_BC_ICMS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_BC_ICMS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'VL_ICMS
            If VL_ICMS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_ICMS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'VL_PIS
            If VL_PIS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_PIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'VL_COFINS
            If VL_COFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_COFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            ' A conversion failure anywhere above means this write never happens, so the file
            ' receives either the complete D600 line or nothing.
            GravaArquivo(Arquivo, Texto)

            ContaD600 += 1
            Registro_D600 = True

        Catch ex As Exception

            MsgBox("Erro no sistema Função Registro D600: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
    ''' <summary>
    ''' Writes one PIS line with eight fields. COD_CLASS comes first, and the optional discount sits
    ''' between VL_ITEM and CstPIS. VL_ITEM is converted without a length check, so a blank item
    ''' value aborts the record.
    ''' </summary>
    Public Function Registro_D601(Optional ByVal COD_CLASS As String = "",
                                  Optional ByVal VL_ITEM As String = "",
                                  Optional ByVal VL_DESC As String = "",
                                  Optional ByVal CstPIS As String = "",
                                  Optional ByVal VL_BC_PIS As String = "",
                                  Optional ByVal AliquotaPIS As String = "",
                                  Optional ByVal VL_PIS As String = "",
                                  Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_FI.Registro_D601

        Try
            'REGISTRO
            Texto = "|D601|"

            'COD_CLASS
            Texto = Texto & COD_CLASS & "|"

            'VL_ITEM
            Texto = Texto & Format(CDbl(VL_ITEM), "0.00") & "|"

            'VL_DESC
            If VL_DESC.Length > 0 Then
                ' The discount is formatted with two decimals when present. Without it, the empty
                ' field still keeps CstPIS in the fourth slot.
                Texto = Texto & Format(CDbl(VL_DESC), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'CstPIS
            Texto = Texto & CstPIS & "|"

            'VL_BC_PIS
            If VL_BC_PIS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_BC_PIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'AliquotaPIS
            If AliquotaPIS.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'VL_PIS
            If VL_PIS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_PIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'COD_CTA
            Texto = Texto & COD_CTA & "|"

            ' The line is written after all eight fields are in place, followed by the ContaD601
            ' increment used by D990.
            GravaArquivo(Arquivo, Texto)

            ContaD601 += 1
            Registro_D601 = True

        Catch ex As Exception

            MsgBox("Erro no sistema Função Registro D601: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
    ''' <summary>
    ''' Uses the same eight-field layout as Registro_D601 for COFINS. VL_ITEM is required, while the
    ''' discount, base, rate and tax may be blank. Only the register code, the parameter names and
    ''' the counter differ.
    ''' </summary>
    Public Function Registro_D605(Optional ByVal COD_CLASS As String = "",
                                  Optional ByVal VL_ITEM As String = "",
                                  Optional ByVal VL_DESC As String = "",
                                  Optional ByVal CstCOFINS As String = "",
                                  Optional ByVal VL_BC_COFINS As String = "",
                                  Optional ByVal AliquotaCOFINS As String = "",
                                  Optional ByVal VL_COFINS As String = "",
                                  Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_FI.Registro_D605

        Try
            'REGISTRO
            Texto = "|D605|"

            'COD_CLASS
            Texto = Texto & COD_CLASS & "|"

            'VL_ITEM
            Texto = Texto & Format(CDbl(VL_ITEM), "0.00") & "|"

            'VL_DESC
            If VL_DESC.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_DESC), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'CstCOFINS
            Texto = Texto & CstCOFINS & "|"

            'VL_BC_COFINS
            If VL_BC_COFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_BC_COFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'AliquotaCOFINS
            If AliquotaCOFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'VL_COFINS
            If VL_COFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_COFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            'COD_CTA
            Texto = Texto & COD_CTA & "|"

            ' The write and then the ContaD605 increment follow the same order as every other
            ' register method, so a failed write is not counted.
            GravaArquivo(Arquivo, Texto)

            ContaD605 += 1
            Registro_D605 = True

        Catch ex As Exception

            MsgBox("Erro no sistema Função Registro D605: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
    ''' <summary>
    ''' Writes a two-field process-reference line in the same shape as D359 and D509, with both
    ''' values copied as text.
    ''' </summary>
    Public Function Registro_D609(Optional ByVal NUM_PROC As String = "",
                                  Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_FI.Registro_D609

        Try
            'REGISTRO
            Texto = "|D609|"

            'NUM_PROC
            Texto = Texto & NUM_PROC & "|"

            'IND_PROC
            Texto = Texto & IND_PROC & "|"

            GravaArquivo(Arquivo, Texto)

            ' ContaD609 is the last detail counter added into the D990 total.
            ContaD609 += 1
            Registro_D609 = True

        Catch ex As Exception

            MsgBox("Erro no sistema Função Registro D609: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
    ''' <summary>
    ''' Writes the closing line of block D, whose only field is the number of block D lines. The
    ''' count comes from the per-register counters, so it is correct only if every block D line was
    ''' written through a method that raises its counter.
    ''' </summary>
    Public Function Registro_D990() As Boolean Implements SPED_FI.Registro_D990

        Try
            'REGISTRO
            Texto = "|D990|"

            ' Raising the counter before the sum makes the D990 line count itself. With one D001,
            ' one D010, three D100 and no other lines, the sum is 1 + 1 + 3 + 1 = 6, and the line
            ' is |D990|6|.
            ContaD990 += 1

            'QTD_LIN_D
            Texto = Texto & (ContaD001 + ContaD010 + ContaD100 + ContaD101 + ContaD105 + ContaD111 + ContaD200 + ContaD201 + ContaD205 + ContaD209 + ContaD300 _
              + ContaD309 + ContaD350 + ContaD359 + ContaD500 + ContaD501 + ContaD505 + ContaD509 + ContaD600 + ContaD601 + ContaD605 + ContaD609 + ContaD990) & "|"

            ' ContaD990 was already raised before this write, so it stays raised even if writing
            ' throws. Each further call adds one more to the total.
            GravaArquivo(Arquivo, Texto)
            ' True is returned only after the closing line has been handed to GravaArquivo without
            ' an exception.
            Registro_D990 = True

        Catch ex As Exception

            ' The error is shown and swallowed; the caller learns that the closing line is missing
            ' only from the False result.
            MsgBox("Erro no sistema Função Registro D990: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
End Class
