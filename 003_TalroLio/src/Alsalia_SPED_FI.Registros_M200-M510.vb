' Writes the M-block records, M200 through M510, of a pipe-delimited text file, one record line
' per call. Each method rebuilds the shared Texto field from scratch as "|Mxxx|" followed by its
' arguments, with each value closed by a "|". Money values go through CDbl and Format, codes are
' zero-padded on the left, and dates are reformatted as digit strings. The finished line is handed
' to GravaArquivo with Arquivo, and only after that call returns does the method add one to its
' own ContaMxxx counter, so each counter tracks lines that got past GravaArquivo. Any conversion
' or write exception is caught and shown in a MsgBox, and no exception reaches the caller.
Partial Public Class Alsalia_SPED_FI
    Inherits Alsalia_Funcao
    Implements SPED_FI

#Region "Layout SPED Fiscal - Blocos de registros - Bloco M - Layout 10 / 2015"
    ''' <summary>
    ''' Twelve money totals, each written with two decimals, in the order of the Format lines below;
    ''' that order is the field order of the record, so adding or moving a field means moving its
    ''' line. Every parameter defaults to an empty string, but CDbl cannot convert an empty string.
    ''' Any omitted argument therefore throws on its line, the catch reports it, nothing is written
    ''' and ContaM200 stays unchanged, so callers must pass "0" for a zero total.
    ''' </summary>
    Public Function Registro_M200(Optional ByVal VL_TOT_CONT_NC_PER As String = "",
                                  Optional ByVal VL_TOT_CRED_DESC As String = "",
                                  Optional ByVal VL_TOT_CRED_DESC_ANT As String = "",
                                  Optional ByVal VL_TOT_CONT_NC_DEV As String = "",
                                  Optional ByVal VL_RET_NC As String = "",
                                  Optional ByVal VL_OUT_DED_NC As String = "",
                                  Optional ByVal VL_CONT_NC_REC As String = "",
                                  Optional ByVal VL_TOT_CONT_CUM_PER As String = "",
                                  Optional ByVal VL_RET_CUM As String = "",
                                  Optional ByVal VL_OUT_DED_CUM As String = "",
                                  Optional ByVal VL_CONT_CUM_REC As String = "",
                                  Optional ByVal VL_TOT_CONT_REC As String = "") As Boolean Implements SPED_FI.Registro_M200
        Try
            ' Assigning rather than appending discards whatever the previous record left in the
            ' shared Texto.
            Texto = "|M200|"
            ' CDbl reads, and Format writes, using the current culture's decimal separator; under
            ' a dot-decimal culture 1234.5 becomes 1234.50 and 7 becomes 7.00.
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
            ' GravaArquivo runs before the counter update, so if it throws, the catch skips the
            ' increment.
            GravaArquivo(Arquivo, Texto)
            ContaM200 = ContaM200 + 1
        Catch ex As Exception
            ' Err.Number and Err.Description describe the exception just caught; the message box
            ' waits for the user, and the function then ends without writing a line.
            MsgBox("Erro no sistema Função Registro M200: " & Err.Number & " - " & Err.Description, vbCritical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Mixes codes, money values, a blank-able rate and higher-precision quantity fields; only
    ''' AliquotaPIS may be left empty without triggering the error path.
    ''' </summary>
    Public Function Registro_M210(Optional ByVal COD_CONT As String = "",
                                  Optional ByVal VL_REC_BRT As String = "",
                                  Optional ByVal VL_BC_CONT As String = "",
                                  Optional ByVal AliquotaPIS As String = "",
                                  Optional ByVal QUANT_BC_PIS As String = "",
                                  Optional ByVal AliquotaPIS_QUANT As String = "",
                                  Optional ByVal VL_CONT_APUR As String = "",
                                  Optional ByVal VL_AJUS_ACRES As String = "",
                                  Optional ByVal VL_AJUS_REDUC As String = "",
                                  Optional ByVal VL_CONT_DIFER As String = "",
                                  Optional ByVal VL_CONT_DIFER_ANT As String = "",
                                  Optional ByVal VL_CONT_PER As String = "") As Boolean Implements SPED_FI.Registro_M210
        Try
            Texto = "|M210|"
            ' PadLeft only widens: "1" becomes "01", "51" stays "51", a longer code is written
            ' untruncated, and an empty code becomes "00".
            Texto = Texto & COD_CONT.ToString.PadLeft(2, "0"c) & "|"
            Texto = Texto & Format(CDbl(VL_REC_BRT), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_BC_CONT), "0.00") & "|"
            ' The rate is the one field here allowed to be blank: an empty AliquotaPIS yields an
            ' empty field between two separators instead of the conversion error that any other
            ' empty value would raise.
            If AliquotaPIS.Length <> 0 Then
                Texto = Texto & Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            ' The quantity base uses three decimals and the per-unit rate four, so an input of 2.5
            ' is written as 2.500 here and 2.5000 on the next line under a dot-decimal culture.
            Texto = Texto & Format(CDbl(QUANT_BC_PIS), "0.000") & "|"
            Texto = Texto & Format(CDbl(AliquotaPIS_QUANT), "0.0000") & "|"
            Texto = Texto & Format(CDbl(VL_CONT_APUR), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_AJUS_ACRES), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_AJUS_REDUC), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CONT_DIFER), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CONT_DIFER_ANT), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CONT_PER), "0.00") & "|"
            GravaArquivo(Arquivo, Texto)
            ' Reached only when every field converted and GravaArquivo returned, so ContaM210
            ' counts written M210 lines.
            ContaM210 = ContaM210 + 1
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M210: " & Err.Number & " - " & Err.Description, vbCritical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Short record: one zero-padded indicator followed by four money values, all of which must be
    ''' numeric text.
    ''' </summary>
    Public Function Registro_M211(Optional ByVal IND_TIP_COOP As String = "",
                                  Optional ByVal VL_BC_CONT_ANT_EXC_COOP As String = "",
                                  Optional ByVal VL_EXC_COOP_GER As String = "",
                                  Optional ByVal VL_EXC_ESP_COOP As String = "",
                                  Optional ByVal VL_BC_CONT As String = "") As Boolean Implements SPED_FI.Registro_M211
        Try
            Texto = "|M211|"
            ' Padded to two characters the same way as COD_CONT in M210, so "1" is written as
            ' "01".
            Texto = Texto & IND_TIP_COOP.ToString.PadLeft(2, "0"c) & "|"
            Texto = Texto & Format(CDbl(VL_BC_CONT_ANT_EXC_COOP), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_EXC_COOP_GER), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_EXC_ESP_COOP), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_BC_CONT), "0.00") & "|"
            GravaArquivo(Arquivo, Texto)
            ContaM211 = ContaM211 + 1
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M211: " & Err.Number & " - " & Err.Description, vbCritical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Adjustment record whose text fields pass through unchanged and whose date is optional; M510
    ''' has the same layout but writes IND_AJ without padding.
    ''' </summary>
    Public Function Registro_M220(Optional ByVal IND_AJ As String = "",
                                  Optional ByVal VL_AJ As String = "",
                                  Optional ByVal COD_AJ As String = "",
                                  Optional ByVal NUM_DOC As String = "",
                                  Optional ByVal DESCR_AJ As String = "",
                                  Optional ByVal DT_REF As String = "") As Boolean Implements SPED_FI.Registro_M220
        Try
            Texto = "|M220|"
            ' IND_AJ is padded to two characters here, unlike in M510 where it is written as
            ' given.
            Texto = Texto & IND_AJ.ToString.PadLeft(2, "0"c) & "|"
            Texto = Texto & Format(CDbl(VL_AJ), "0.00") & "|"
            Texto = Texto & COD_AJ.ToString.PadLeft(2, "0"c) & "|"
            ' NUM_DOC and DESCR_AJ are copied verbatim with no escaping, so a "|" inside them
            ' would add an extra field and shift every later one.
            Texto = Texto & NUM_DOC & "|"
            Texto = Texto & DESCR_AJ & "|"
            ' An empty DT_REF leaves the field blank. Otherwise CDate parses it with the current
            ' culture, and ddMMyyyy writes eight digits: day, month, then four-digit year. Text
            ' that CDate cannot parse throws, and the record is not written.
            Texto = Texto & If(DT_REF.Length <> 0, Format(CDate(DT_REF), "ddMMyyyy"), "") & "|"
            GravaArquivo(Arquivo, Texto)
            ContaM220 = ContaM220 + 1
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M220: " & Err.Number & " - " & Err.Description, vbCritical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Per-CNPJ record of deferred values: one identifier, four money values and a three-character
    ''' credit code.
    ''' </summary>
    Public Function Registro_M230(Optional ByVal CNPJ As String = "",
                                  Optional ByVal VL_VEND As String = "",
                                  Optional ByVal VL_NAO_RECEB As String = "",
                                  Optional ByVal VL_CONT_DIF As String = "",
                                  Optional ByVal VL_CRED_DIF As String = "",
                                  Optional ByVal COD_CRED As String = "") As Boolean Implements SPED_FI.Registro_M230
        Try
            Texto = "|M230|"
            ' CNPJ is written exactly as passed, so any punctuation or missing leading zeros must
            ' be handled by the caller.
            Texto = Texto & CNPJ & "|"
            Texto = Texto & Format(CDbl(VL_VEND), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_NAO_RECEB), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CONT_DIF), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CRED_DIF), "0.00") & "|"
            ' Padded to three characters, not two: "1" becomes "001" and "12" becomes "012".
            Texto = Texto & COD_CRED.ToString.PadLeft(3, "0"c) & "|"
            GravaArquivo(Arquivo, Texto)
            ContaM230 = ContaM230 + 1
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M230: " & Err.Number & " - " & Err.Description, vbCritical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Carries two optional dates with different formats: a period written as month and year only,
    ''' and a full receipt date.
    ''' </summary>
    Public Function Registro_M300(Optional ByVal COD_CONT As String = "",
                                  Optional ByVal VL_CONT_APUR_DIFER As String = "",
                                  Optional ByVal NAT_CRED_DESC As String = "",
                                  Optional ByVal VL_CRED_DESC_DIFER As String = "",
                                  Optional ByVal VL_CONT_DIFER_ANT As String = "",
                                  Optional ByVal PER_APUR As String = "",
                                  Optional ByVal DT_RECEB As String = "") As Boolean Implements SPED_FI.Registro_M300
        Try
            Texto = "|M300|"
            Texto = Texto & COD_CONT.ToString.PadLeft(2, "0"c) & "|"
            Texto = Texto & Format(CDbl(VL_CONT_APUR_DIFER), "0.00") & "|"
            ' NAT_CRED_DESC is zero-padded to two characters like COD_CONT, so an empty value is
            ' written as "00".
            Texto = Texto & NAT_CRED_DESC.ToString.PadLeft(2, "0"c) & "|"
            Texto = Texto & Format(CDbl(VL_CRED_DESC_DIFER), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CONT_DIFER_ANT), "0.00") & "|"
            ' MMyyyy keeps only the month and the four-digit year, six digits, so any day in
            ' PER_APUR is dropped; an empty value leaves the field blank.
            Texto = Texto & If(PER_APUR.Length <> 0, Format(CDate(PER_APUR), "MMyyyy"), "") & "|"
            ' DT_RECEB follows the same rule as DT_REF in M220: blank if empty, eight digits if
            ' parseable, and the error path otherwise.
            Texto = Texto & If(DT_RECEB.Length <> 0, Format(CDate(DT_RECEB), "ddMMyyyy"), "") & "|"
            GravaArquivo(Arquivo, Texto)
            ContaM300 = ContaM300 + 1
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M300: " & Err.Number & " - " & Err.Description, vbCritical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Payroll-based record of five numbers, all formatted with two decimals.
    ''' </summary>
    Public Function Registro_M350(Optional ByVal VL_TOT_FOL As String = "",
                                  Optional ByVal VL_EXC_BC As String = "",
                                  Optional ByVal VL_TOT_BC As String = "",
                                  Optional ByVal AliquotaPIS_FOL As String = "",
                                  Optional ByVal VL_TOT_CONT_FOL As String = "") As Boolean Implements SPED_FI.Registro_M350
        Try
            Texto = "|M350|"
            Texto = Texto & Format(CDbl(VL_TOT_FOL), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_EXC_BC), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_TOT_BC), "0.00") & "|"
            ' The rate is formatted with two decimals like the totals, and unlike AliquotaPIS in
            ' M210 an empty value is not tolerated here.
            Texto = Texto & Format(CDbl(AliquotaPIS_FOL), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_TOT_CONT_FOL), "0.00") & "|"
            GravaArquivo(Arquivo, Texto)
            ContaM350 = ContaM350 + 1
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M350: " & Err.Number & " - " & Err.Description, vbCritical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Receipt-total record keyed by a two-character code, with free text for the account and the
    ''' description.
    ''' </summary>
    Public Function Registro_M400(Optional ByVal CstPIS As String = "",
                                  Optional ByVal VL_TOT_REC As String = "",
                                  Optional ByVal COD_CTA As String = "",
                                  Optional ByVal DESC_COMPL As String = "") As Boolean Implements SPED_FI.Registro_M400
        Try
            Texto = "|M400|"
            ' CstPIS is left-padded to two characters, so "1" becomes "01".
            Texto = Texto & CstPIS.ToString.PadLeft(2, "0"c) & "|"
            Texto = Texto & Format(CDbl(VL_TOT_REC), "0.00") & "|"
            ' COD_CTA and DESC_COMPL are appended unchanged; leaving them at the empty default
            ' simply yields empty fields, because no conversion is applied.
            Texto = Texto & COD_CTA & "|"
            Texto = Texto & DESC_COMPL & "|"
            GravaArquivo(Arquivo, Texto)
            ContaM400 = ContaM400 + 1
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M400: " & Err.Number & " - " & Err.Description, vbCritical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Detail line whose only converted field is VL_REC; the other three arguments are written as
    ''' given.
    ''' </summary>
    Public Function Registro_M410(Optional ByVal NAT_REC As String = "",
                                  Optional ByVal VL_REC As String = "",
                                  Optional ByVal COD_CTA As String = "",
                                  Optional ByVal DESC_COMPL As String = "") As Boolean Implements SPED_FI.Registro_M410
        Try
            Texto = "|M410|"
            ' NAT_REC is not padded, so any leading zeros must already be in the argument.
            Texto = Texto & NAT_REC & "|"
            Texto = Texto & Format(CDbl(VL_REC), "0.00") & "|"
            Texto = Texto & COD_CTA & "|"
            Texto = Texto & DESC_COMPL & "|"
            GravaArquivo(Arquivo, Texto)
            ContaM410 = ContaM410 + 1
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M410: " & Err.Number & " - " & Err.Description, vbCritical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Fifteen fields in the order listed. COD_CRED, IND_CRED_ORI, DESC_COMPL and IND_DESC_CRED are
    ''' plain text, and every other field except the optional rate must be numeric text.
    ''' </summary>
    Public Function Registro_M500(Optional ByVal COD_CRED As String = "",
                                  Optional ByVal IND_CRED_ORI As String = "",
                                  Optional ByVal VL_BC_COFINS As String = "",
                                  Optional ByVal AliquotaCOFINS As String = "",
                                  Optional ByVal DESC_COMPL As String = "",
                                  Optional ByVal QUANT_BC_COFINS As String = "",
                                  Optional ByVal AliquotaCOFINS_QUANT As String = "",
                                  Optional ByVal VL_CRED As String = "",
                                  Optional ByVal VL_AJUS_ACRES As String = "",
                                  Optional ByVal VL_AJUS_REDUC As String = "",
                                  Optional ByVal VL_CRED_DIFER As String = "",
                                  Optional ByVal VL_CRED_DISP As String = "",
                                  Optional ByVal IND_DESC_CRED As String = "",
                                  Optional ByVal VL_CRED_DESC As String = "",
                                  Optional ByVal SLD_CRED As String = "") As Boolean Implements SPED_FI.Registro_M500
        Try
            Texto = "|M500|"
            ' COD_CRED is written as given here, whereas M230 pads its COD_CRED to three
            ' characters.
            Texto = Texto & COD_CRED & "|"
            Texto = Texto & IND_CRED_ORI & "|"
            Texto = Texto & Format(CDbl(VL_BC_COFINS), "0.00") & "|"
            ' Same blank-rate rule as M210: an empty AliquotaCOFINS gives an empty field, and any
            ' other empty numeric argument aborts the record.
            If AliquotaCOFINS.Length <> 0 Then
                Texto = Texto & Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            Texto = Texto & Format(CDbl(QUANT_BC_COFINS), "0.000") & "|"
            Texto = Texto & Format(CDbl(AliquotaCOFINS_QUANT), "0.0000") & "|"
            Texto = Texto & Format(CDbl(VL_CRED), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_AJUS_ACRES), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_AJUS_REDUC), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CRED_DIFER), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CRED_DISP), "0.00") & "|"
            ' IND_DESC_CRED sits between two money fields and is copied without padding or
            ' conversion.
            Texto = Texto & IND_DESC_CRED & "|"
            Texto = Texto & Format(CDbl(VL_CRED_DESC), "0.00") & "|"
            Texto = Texto & Format(CDbl(SLD_CRED), "0.00") & "|"
            GravaArquivo(Arquivo, Texto)
            ' Incremented only after the whole line was built and handed to GravaArquivo.
            ContaM500 = ContaM500 + 1
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M500: " & Err.Number & " - " & Err.Description, vbCritical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Breakdown record: one text field, a padded code, four money values, two three-decimal
    ''' quantities, then free text.
    ''' </summary>
    Public Function Registro_M505(Optional ByVal NAT_BC_CRED As String = "",
                                  Optional ByVal CstCOFINS As String = "",
                                  Optional ByVal VL_BC_COFINS_TOT As String = "",
                                  Optional ByVal VL_BC_COFINS_CUM As String = "",
                                  Optional ByVal VL_BC_COFINS_NC As String = "",
                                  Optional ByVal VL_BC_COFINS As String = "",
                                  Optional ByVal QUANT_BC_COFINS_TOT As String = "",
                                  Optional ByVal QUANT_BC_COFINS As String = "",
                                  Optional ByVal DESC_CRED As String = "") As Boolean Implements SPED_FI.Registro_M505
        Try
            Texto = "|M505|"
            Texto = Texto & NAT_BC_CRED & "|"
            ' CstCOFINS is left-padded to two characters, matching CstPIS in M400.
            Texto = Texto & CstCOFINS.ToString.PadLeft(2, "0"c) & "|"
            Texto = Texto & Format(CDbl(VL_BC_COFINS_TOT), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_BC_COFINS_CUM), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_BC_COFINS_NC), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_BC_COFINS), "0.00") & "|"
            ' Both quantity fields use three decimals, unlike the money fields around them.
            Texto = Texto & Format(CDbl(QUANT_BC_COFINS_TOT), "0.000") & "|"
            Texto = Texto & Format(CDbl(QUANT_BC_COFINS), "0.000") & "|"
            Texto = Texto & DESC_CRED & "|"
            GravaArquivo(Arquivo, Texto)
            ContaM505 = ContaM505 + 1
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M505: " & Err.Number & " - " & Err.Description, vbCritical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Same six-field layout as M220, with the indicator written unpadded.
    ''' </summary>
    Public Function Registro_M510(Optional ByVal IND_AJ As String = "",
                                  Optional ByVal VL_AJ As String = "",
                                  Optional ByVal COD_AJ As String = "",
                                  Optional ByVal NUM_DOC As String = "",
                                  Optional ByVal DESCR_AJ As String = "",
                                  Optional ByVal DT_REF As String = "") As Boolean Implements SPED_FI.Registro_M510
        Try
            Texto = "|M510|"
            ' IND_AJ is appended unchanged, so "1" stays "1" here, while M220 would write "01".
            Texto = Texto & IND_AJ & "|"
            Texto = Texto & Format(CDbl(VL_AJ), "0.00") & "|"
            Texto = Texto & COD_AJ.ToString.PadLeft(2, "0"c) & "|"
            Texto = Texto & NUM_DOC & "|"
            Texto = Texto & DESCR_AJ & "|"
            ' Date handling matches M220: blank when empty, otherwise eight digits from the
            ' culture-parsed date.
            Texto = Texto & If(DT_REF.Length <> 0, Format(CDate(DT_REF), "ddMMyyyy"), "") & "|"
            GravaArquivo(Arquivo, Texto)
            ' Skipped whenever any conversion above or GravaArquivo throws, so ContaM510 counts
            ' only written M510 lines.
            ContaM510 = ContaM510 + 1
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M510: " & Err.Number & " - " & Err.Description, vbCritical, "TalroLio")
        End Try
    End Function

#End Region

End Class
