' Writes SPED fiscal records for block F (from F559 on) and blocks G, H and M (up to M110) as
' pipe-delimited text lines, one line per call. Each method rebuilds the shared Texto buffer from
' the record tag and its fields. Numbers are formatted with CDbl and Format, and some codes are
' zero-padded to two characters. The line is then handed to GravaArquivo for Arquivo, and after
' that the record's Conta counter is increased. The closing methods F990, G990 and H990 write the
' sum of their block's counters plus themselves, so they must run after the other records of that
' block. Every method catches any exception and shows it in a message box instead of raising it to
' the caller.
Partial Public Class Alsalia_SPED_FI : Inherits Alsalia_Funcao : Implements SPED_FI

    ''' <summary>
    ''' Writes an F559 line with both fields copied as given, with no formatting or check. With the
    ''' defaults the line is "|F559|||", and NUM_PROC "123" with IND_PROC "1" gives "|F559|123|1|".
    ''' </summary>
    Public Function Registro_F559(Optional ByVal NUM_PROC As String = "",
                                  Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_FI.Registro_F559

        Try

            ' Assigning instead of appending discards the previous record still held in the shared
            ' Texto buffer.
            Me.Texto = "|F559|"

            Me.Texto &= NUM_PROC & "|"
            Me.Texto &= IND_PROC & "|"

            Me.GravaArquivo(Me.Arquivo, Me.Texto)
            ' The counter is raised only after GravaArquivo returns, so a line that fails to be
            ' written is not counted in the F990 total.
            Me.ContaF559 += 1
        Catch Ex As Exception
            MsgBox("Erro no sistema Função Registro F559: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Writes an F560 line of fifteen fields. Each amount and quantity except the two aliquots goes
    ''' through CDbl, so leaving one at its empty default makes CDbl throw. The catch then shows the
    ''' message box, and nothing is written or counted.
    ''' </summary>
    Public Function Registro_F560(Optional ByVal VL_REC_COM As String = "",
                                  Optional ByVal CstPIS As String = "",
                                  Optional ByVal VL_DESC_PIS As String = "",
                                  Optional ByVal QUANT_BC_PIS As String = "",
                                  Optional ByVal AliquotaPIS_QUANT As String = "",
                                  Optional ByVal VL_PIS As String = "",
                                  Optional ByVal CstCOFINS As String = "",
                                  Optional ByVal VL_DESC_COFINS As String = "",
                                  Optional ByVal QUANT_BC_COFINS As String = "",
                                  Optional ByVal AliquotaCOFINS_QUANT As String = "",
                                  Optional ByVal VL_COFINS As String = "",
                                  Optional ByVal COD_MOD As String = "",
                                  Optional ByVal CFOP As String = "",
                                  Optional ByVal COD_CTA As String = "",
                                  Optional ByVal INFO_COMPL As String = "") As Boolean Implements SPED_FI.Registro_F560

        Try

            Me.Texto = "|F560|"
            ' CDbl parses and Format writes using the current culture's decimal separator. With a
            ' period separator, "7.5" is written "7.50".
            Me.Texto &= Format(CDbl(VL_REC_COM), "0.00") & "|"
            ' PadLeft only adds leading zeros up to two characters: "1" becomes "01", "" becomes
            ' "00", and a longer code such as "123" is left unchanged.
            Me.Texto &= CstPIS.ToString.PadLeft(2, "0") & "|"
            Me.Texto &= Format(CDbl(VL_DESC_PIS), "0.00") & "|"
            ' Quantities keep three decimals, so "2" is written "2.000".
            Me.Texto &= Format(CDbl(QUANT_BC_PIS), "0.000") & "|"
            ' An empty aliquot leaves its field blank, written as just the separator, instead of
            ' failing in CDbl. A given aliquot keeps four decimals, so "0.5" becomes "0.5000".
            If AliquotaPIS_QUANT.Length > 0 Then
                Me.Texto &= Format(CDbl(AliquotaPIS_QUANT), "0.0000") & "|"
            Else
                Me.Texto &= "|"
            End If
            Me.Texto &= Format(CDbl(VL_PIS), "0.00") & "|"
            Me.Texto &= CstCOFINS.ToString.PadLeft(2, "0") & "|"
            Me.Texto &= Format(CDbl(VL_DESC_COFINS), "0.00") & "|"
            Me.Texto &= Format(CDbl(QUANT_BC_COFINS), "0.000") & "|"
            ' The COFINS aliquot follows the same blank-or-four-decimals rule as the PIS aliquot
            ' above.
            If AliquotaCOFINS_QUANT.Length > 0 Then
                Me.Texto &= Format(CDbl(AliquotaCOFINS_QUANT), "0.0000") & "|"
            Else
                Me.Texto &= "|"
            End If
            Me.Texto &= Format(CDbl(VL_COFINS), "0.00") & "|"
            ' COD_MOD is padded like the CST codes, so "2" becomes "02".
            Me.Texto &= COD_MOD.ToString.PadLeft(2, "0") & "|"
            ' CFOP, COD_CTA and INFO_COMPL are written as given; an empty one yields an empty
            ' field between two separators.
            Me.Texto &= CFOP & "|"
            Me.Texto &= COD_CTA & "|"
            Me.Texto &= INFO_COMPL & "|"

            Me.GravaArquivo(Me.Arquivo, Me.Texto)
            Me.ContaF560 += 1
        Catch Ex As Exception
            MsgBox("Erro no sistema Função Registro F560: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try


    End Function

    ''' <summary>
    ''' Same layout and rules as F559, but the line is tagged F569 and counted in ContaF569.
    ''' </summary>
    Public Function Registro_F569(Optional ByVal NUM_PROC As String = "",
                                  Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_FI.Registro_F569

        Try

            Me.Texto = "|F569|"

            Me.Texto &= NUM_PROC & "|"
            Me.Texto &= IND_PROC & "|"

            Me.GravaArquivo(Me.Arquivo, Me.Texto)
            Me.ContaF569 += 1
        Catch Ex As Exception
            MsgBox("Erro no sistema Função Registro F569: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try


    End Function

    ''' <summary>
    ''' Writes an F600 line. IND_NAT_RET is zero-padded to two characters, the four amounts get two
    ''' decimals, and the remaining codes are copied as given. An empty amount makes CDbl throw, so
    ''' the record is dropped after the message box.
    ''' </summary>
    Public Function Registro_F600(Optional ByVal IND_NAT_RET As String = "",
                                  Optional ByVal DT_RET As String = "",
                                  Optional ByVal VL_BC_RET As String = "",
                                  Optional ByVal VL_RET As String = "",
                                  Optional ByVal COD_RET As String = "",
                                  Optional ByVal IND_NAT_REC As String = "",
                                  Optional ByVal CNPJ As String = "",
                                  Optional ByVal VL_RET_PIS As String = "",
                                  Optional ByVal VL_RET_COFINS As String = "",
                                  Optional ByVal IND_DESC As String = "") As Boolean Implements SPED_FI.Registro_F600

        Try

            Me.Texto = "|F600|"
            Me.Texto &= IND_NAT_RET.ToString.PadLeft(2, "0") & "|"
            ' DT_RET stays a String. A date is converted before Format; other text is written as given.
            Me.Texto &= DataSPED(DT_RET, "ddMMyyyy") & "|"
            Me.Texto &= Format(CDbl(VL_BC_RET), "0.00") & "|"
            Me.Texto &= Format(CDbl(VL_RET), "0.00") & "|"
            Me.Texto &= COD_RET & "|"
            Me.Texto &= IND_NAT_REC & "|"
            ' CNPJ is neither padded nor stripped, so any punctuation passed in reaches the file
            ' unchanged.
            Me.Texto &= CNPJ & "|"
            Me.Texto &= Format(CDbl(VL_RET_PIS), "0.00") & "|"
            Me.Texto &= Format(CDbl(VL_RET_COFINS), "0.00") & "|"
            Me.Texto &= IND_DESC & "|"

            Me.GravaArquivo(Me.Arquivo, Me.Texto)
            Me.ContaF600 += 1
        Catch Ex As Exception
            MsgBox("Erro no sistema Função Registro F600: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try


    End Function

    ''' <summary>
    ''' Writes an F700 line. Only IND_ORI_DED is zero-padded; IND_NAT_DED is written as given, so
    ''' "1" stays "1" in that field.
    ''' </summary>
    Public Function Registro_F700(Optional ByVal IND_ORI_DED As String = "",
                                  Optional ByVal IND_NAT_DED As String = "",
                                  Optional ByVal VL_DED_PIS As String = "",
                                  Optional ByVal VL_DED_COFINS As String = "",
                                  Optional ByVal VL_BC_OPER As String = "",
                                  Optional ByVal CNPJ As String = "",
                                  Optional ByVal INF_COMP As String = "") As Boolean Implements SPED_FI.Registro_F700

        Try

            Me.Texto = "|F700|"
            Me.Texto &= IND_ORI_DED.ToString.PadLeft(2, "0") & "|"
            Me.Texto &= IND_NAT_DED & "|"
            ' The three amounts have no empty check, so each must hold a number CDbl can parse.
            Me.Texto &= Format(CDbl(VL_DED_PIS), "0.00") & "|"
            Me.Texto &= Format(CDbl(VL_DED_COFINS), "0.00") & "|"
            Me.Texto &= Format(CDbl(VL_BC_OPER), "0.00") & "|"
            Me.Texto &= CNPJ & "|"
            Me.Texto &= INF_COMP & "|"


            Me.GravaArquivo(Me.Arquivo, Me.Texto)
            Me.ContaF700 += 1

        Catch Ex As Exception
            MsgBox("Erro no sistema Função Registro F700: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try


    End Function

    ''' <summary>
    ''' Writes an F800 line with two padded codes, two converted dates and three two-decimal values.
    ''' PER_CRED_CIS gets the same two-decimal format as the amounts, so "100" becomes "100.00".
    ''' </summary>
    Public Function Registro_F800(Optional ByVal IND_NAT_EVEN As String = "",
                                  Optional ByVal DT_EVEN As String = "",
                                  Optional ByVal CNPJ_SUCED As String = "",
                                  Optional ByVal PA_CONT_CRED As String = "",
                                  Optional ByVal COD_CRED As String = "",
                                  Optional ByVal VL_CRED_PIS As String = "",
                                  Optional ByVal VL_CRED_COFINS As String = "",
                                  Optional ByVal PER_CRED_CIS As String = "") As Boolean Implements SPED_FI.Registro_F800

        Try

            Me.Texto = "|F800|"
            Me.Texto &= IND_NAT_EVEN.ToString.PadLeft(2, "0") & "|"
            ' DT_EVEN and PA_CONT_CRED are converted like the date in F600.
            Me.Texto &= DataSPED(DT_EVEN, "ddMMyyyy") & "|"
            Me.Texto &= CNPJ_SUCED & "|"
            ' When given a date, PA_CONT_CRED uses the month-year pattern, giving six digits
            ' instead of the eight of DT_EVEN.
            Me.Texto &= DataSPED(PA_CONT_CRED, "MMyyyy") & "|"
            ' COD_CRED is zero-padded to two characters, like IND_NAT_EVEN.
            Me.Texto &= COD_CRED.ToString.PadLeft(2, "0") & "|"
            Me.Texto &= Format(CDbl(VL_CRED_PIS), "0.00") & "|"
            Me.Texto &= Format(CDbl(VL_CRED_COFINS), "0.00") & "|"
            Me.Texto &= Format(CDbl(PER_CRED_CIS), "0.00") & "|"

            Me.GravaArquivo(Me.Arquivo, Me.Texto)
            Me.ContaF800 += 1

        Catch Ex As Exception
            MsgBox("Erro no sistema Função Registro F800: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try


    End Function

    ''' <summary>
    ''' Writes the block F closing line with the total of the F counters listed below, itself
    ''' included. It must be called after every other F record, since records written later are not
    ''' in the total.
    ''' </summary>
    Public Function Registro_F990() As Boolean Implements SPED_FI.Registro_F990

        Try

            Me.Texto = "|F990|"

            ' The self-count is raised before the sum so the closing line counts itself. With one
            ' F001, one F010 and three F100 lines, the sum is 1 + 1 + 3 + 1 = 6 and the line reads
            ' "|F990|6|".
            Me.ContaF990 += 1
            ' A record type enters the total only if its counter appears in this expression.
            Me.Texto &= CStr(Me.ContaF001 + Me.ContaF010 + Me.ContaF100 + Me.ContaF111 + Me.ContaF120 + Me.ContaF129 +
                             Me.ContaF130 + Me.ContaF139 + Me.ContaF150 + Me.ContaF200 + Me.ContaF205 + Me.ContaF210 +
                             Me.ContaF211 + Me.ContaF500 + Me.ContaF509 + Me.ContaF510 + Me.ContaF519 + Me.ContaF525 +
                             Me.ContaF550 + Me.ContaF559 + Me.ContaF560 + Me.ContaF569 + Me.ContaF600 + Me.ContaF700 +
                             Me.ContaF800 + Me.ContaF990) & "|"

            ' ContaF990 is raised before this write, so it stays raised even if the write fails.
            ' Calling the method twice writes two closing lines, the second counting both.
            Me.GravaArquivo(Me.Arquivo, Me.Texto)

        Catch Ex As Exception
            MsgBox("Erro no sistema Função Registro F990: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try


    End Function

    ''' <summary>
    ''' Writes the block G opening line with the movement indicator. A value other than "0" or "1"
    ''' only brings up a warning; the line is still written with that value and counted.
    ''' </summary>
    Public Function Registro_G001(Optional ByVal Movimento As String = "0") As Boolean Implements SPED_FI.Registro_G001

        Try

            ' And evaluates both comparisons, which has no effect here since neither has side
            ' effects. An empty string fails both and triggers the warning.
            If Movimento <> "0" And Movimento <> "1" Then
                MsgBox("Erro IND. DE MOVIMENTO BLOCO 0000...!!!" & vbCr & vbCr &
                       "Você deverá informar o campo corretamente.", MsgBoxStyle.Critical, "TalroLio")
            End If

            Me.Texto = "|G001|"

            Me.Texto &= Movimento & "|"

            Me.GravaArquivo(Me.Arquivo, Me.Texto)
            Me.ContaG001 += 1

        Catch Ex As Exception
            MsgBox("Erro no sistema Função Registro A001: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Closes block G with the count of G001 and G990 lines; after one G001 the line reads
    ''' "|G990|2|".
    ''' </summary>
    Public Function Registro_G990() As Boolean Implements SPED_FI.Registro_G990

        Try

            Me.Texto = "|G990|"

            ' Raised before the sum so the closing line includes itself.
            Me.ContaG990 += 1
            Me.Texto &= CStr(Me.ContaG001 + Me.ContaG990) & "|"

            Me.GravaArquivo(Me.Arquivo, Me.Texto)

        Catch Ex As Exception
            MsgBox("Erro no sistema Função Registro G990: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Same check and warn-but-write behavior as G001, writing an H001 line counted in ContaH001.
    ''' </summary>
    Public Function Registro_H001(Optional ByVal Movimento As String = "0") As Boolean Implements SPED_FI.Registro_H001

        Try

            If Movimento <> "0" And Movimento <> "1" Then
                MsgBox("Erro IND. DE MOVIMENTO BLOCO 0000...!!!" & vbCr & vbCr &
                       "Você deverá informar o campo corretamente.", MsgBoxStyle.Critical, "TalroLio")
            End If

            Me.Texto = "|H001|"

            Me.Texto &= Movimento & "|"

            Me.GravaArquivo(Me.Arquivo, Me.Texto)
            Me.ContaH001 += 1

        Catch Ex As Exception
            MsgBox("Erro no sistema Função Registro A001: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Closes block H like G990 closes block G: one H001 plus itself gives "|H990|2|".
    ''' </summary>
    Public Function Registro_H990() As Boolean Implements SPED_FI.Registro_H990

        Try

            Me.Texto = "|H990|"

            Me.ContaH990 += 1
            Me.Texto &= CStr(Me.ContaH001 + Me.ContaH990) & "|"

            Me.GravaArquivo(Me.Arquivo, Me.Texto)

        Catch Ex As Exception
            MsgBox("Erro no sistema Função Registro H990: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Opens block M with the same warn-but-write rule for the movement indicator as G001 and H001,
    ''' counted in ContaM001.
    ''' </summary>
    Public Function Registro_M001(Optional ByVal Movimento As String = "0") As Boolean Implements SPED_FI.Registro_M001

        Try

            If Movimento <> "0" And Movimento <> "1" Then
                MsgBox("Erro IND. DE MOVIMENTO BLOCO 0000...!!!" & vbCr & vbCr &
                       "Você deverá informar o campo corretamente.", MsgBoxStyle.Critical, "TalroLio")
            End If

            Me.Texto = "|M001|"

            Me.Texto &= Movimento & "|"

            Me.GravaArquivo(Me.Arquivo, Me.Texto)
            Me.ContaM001 += 1

        Catch Ex As Exception
            MsgBox("Erro no sistema Função Registro M001: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Writes an M100 line of fourteen fields. Only AliquotaPIS may be left empty, giving a blank
    ''' field; every other numeric argument goes through CDbl and must parse.
    ''' </summary>
    Public Function Registro_M100(Optional ByVal COD_CRED As String = "",
                                  Optional ByVal IND_CRED_ORI As String = "",
                                  Optional ByVal VL_BC_PIS As String = "",
                                  Optional ByVal AliquotaPIS As String = "",
                                  Optional ByVal QUANT_BC_PIS As String = "",
                                  Optional ByVal AliquotaPIS_QUANT As String = "",
                                  Optional ByVal VL_CRED As String = "",
                                  Optional ByVal VL_AJUS_ACRES As String = "",
                                  Optional ByVal VL_AJUS_REDUC As String = "",
                                  Optional ByVal VL_CRED_DIF As String = "",
                                  Optional ByVal VL_CRED_DISP As String = "",
                                  Optional ByVal IND_DESC_CRED As String = "",
                                  Optional ByVal VL_CRED_DESC As String = "",
                                  Optional ByVal SLD_CRED As String = "") As Boolean Implements SPED_FI.Registro_M100

        Try

            Me.Texto = "|M100|"
            ' COD_CRED is written as given, not zero-padded as in F800, so a one-digit code stays
            ' one digit.
            Me.Texto &= COD_CRED & "|"
            Me.Texto &= IND_CRED_ORI & "|"
            Me.Texto &= Format(CDbl(VL_BC_PIS), "0.00") & "|"
            ' This aliquot keeps two decimals, so "1" becomes "1.00", while the quantity aliquot
            ' two lines below keeps four.
            If AliquotaPIS.Length <> 0 Then
                Me.Texto &= Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Me.Texto &= "|"
            End If
            Me.Texto &= Format(CDbl(QUANT_BC_PIS), "0.000") & "|"
            ' Unlike in F560, there is no blank branch here, so an empty AliquotaPIS_QUANT makes
            ' CDbl throw and the whole M100 line is dropped.
            Me.Texto &= Format(CDbl(AliquotaPIS_QUANT), "0.0000") & "|"
            Me.Texto &= Format(CDbl(VL_CRED), "0.00") & "|"
            Me.Texto &= Format(CDbl(VL_AJUS_ACRES), "0.00") & "|"
            Me.Texto &= Format(CDbl(VL_AJUS_REDUC), "0.00") & "|"
            Me.Texto &= Format(CDbl(VL_CRED_DIF), "0.00") & "|"
            Me.Texto &= Format(CDbl(VL_CRED_DISP), "0.00") & "|"
            Me.Texto &= IND_DESC_CRED & "|"
            Me.Texto &= Format(CDbl(VL_CRED_DESC), "0.00") & "|"
            Me.Texto &= Format(CDbl(SLD_CRED), "0.00") & "|"

            Me.GravaArquivo(Me.Arquivo, Me.Texto)
            Me.ContaM100 += 1

        Catch Ex As Exception
            MsgBox("Erro no sistema Função Registro M100: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try


    End Function

    ''' <summary>
    ''' Writes an M105 line: two zero-padded codes, four two-decimal bases, two three-decimal
    ''' quantities and DESC_CRED as given. Each numeric field must parse, as none has a blank
    ''' branch.
    ''' </summary>
    Public Function Registro_M105(Optional ByVal NAT_BC_CRED As String = "",
                                  Optional ByVal CstPIS As String = "",
                                  Optional ByVal VL_BC_PIS_TOT As String = "",
                                  Optional ByVal VL_BC_PIS_CUM As String = "",
                                  Optional ByVal VL_BC_PIS_NC As String = "",
                                  Optional ByVal VL_BC_PIS As String = "",
                                  Optional ByVal QUANT_BC_PIS_TOT As String = "",
                                  Optional ByVal QUANT_BC_PIS As String = "",
                                  Optional ByVal DESC_CRED As String = "") As Boolean Implements SPED_FI.Registro_M105

        Try

            Me.Texto = "|M105|"
            Me.Texto &= NAT_BC_CRED.ToString.PadLeft(2, "0") & "|"
            Me.Texto &= CstPIS.ToString.PadLeft(2, "0") & "|"
            Me.Texto &= Format(CDbl(VL_BC_PIS_TOT), "0.00") & "|"
            Me.Texto &= Format(CDbl(VL_BC_PIS_CUM), "0.00") & "|"
            Me.Texto &= Format(CDbl(VL_BC_PIS_NC), "0.00") & "|"
            Me.Texto &= Format(CDbl(VL_BC_PIS), "0.00") & "|"
            Me.Texto &= Format(CDbl(QUANT_BC_PIS_TOT), "0.000") & "|"
            Me.Texto &= Format(CDbl(QUANT_BC_PIS), "0.000") & "|"
            Me.Texto &= DESC_CRED & "|"

            Me.GravaArquivo(Me.Arquivo, Me.Texto)
            Me.ContaM105 += 1

        Catch Ex As Exception
            MsgBox("Erro no sistema Função Registro M105: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try


    End Function

    ''' <summary>
    ''' Writes an M110 adjustment line. IND_AJ, NUM_DOC and DESCR_AJ are copied as given, COD_AJ is
    ''' zero-padded, VL_AJ must parse as a number, and DT_REF goes through DataSPED with the
    ''' day-month-year pattern.
    ''' </summary>
    Public Function Registro_M110(Optional ByVal IND_AJ As String = "",
                                  Optional ByVal VL_AJ As String = "",
                                  Optional ByVal COD_AJ As String = "",
                                  Optional ByVal NUM_DOC As String = "",
                                  Optional ByVal DESCR_AJ As String = "",
                                  Optional ByVal DT_REF As String = "") As Boolean Implements SPED_FI.Registro_M110

        Try

            Me.Texto = "|M110|"
            Me.Texto &= IND_AJ & "|"
            Me.Texto &= Format(CDbl(VL_AJ), "0.00") & "|"
            Me.Texto &= COD_AJ.ToString.PadLeft(2, "0") & "|"
            Me.Texto &= NUM_DOC & "|"
            Me.Texto &= DESCR_AJ & "|"
            Me.Texto &= DataSPED(DT_REF, "ddMMyyyy") & "|"

            Me.GravaArquivo(Me.Arquivo, Me.Texto)
            ' As in the other records, ContaM110 is raised only once the write has returned
            ' without an exception.
            Me.ContaM110 += 1

        Catch Ex As Exception
            MsgBox("Erro no sistema Função Registro M110: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try


    End Function

End Class
