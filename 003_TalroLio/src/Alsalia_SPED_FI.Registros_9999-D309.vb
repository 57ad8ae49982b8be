' Writes the D-block records and the closing 9999 record of a pipe-delimited text file, one line
' per call. Each Registro method rebuilds the shared Texto field from scratch, appends each field
' followed by a pipe, passes the finished line to GravaArquivo with the shared Arquivo target, and
' only then adds one to its own counter. Registro_9999 reads those counters to write a grand
' total, so it has to run after the records it counts have been written. An exception raised while
' a line is built is caught inside the method and shown in a message box, and that line is neither
' written nor counted.
Option Strict Off
Option Explicit On


Partial Public Class Alsalia_SPED_FI
	Inherits Alsalia_Funcao
	Implements SPED_FI
	'Registro 9999
    Public Function Registro_9999() As Boolean Implements SPED_FI.Registro_9999
        Try

            ' The total is built block by block: block 0 here, then C, D, E, F, G, H, M and 1, and
            ' finally the 9 block. A record type whose counter is missing from these sums is left
            ' out of the total, so a new counter has to be added to the matching line.
            Conta9999 = (Conta0000 + Conta0001 + Conta0100 + Conta0005 + Conta0015 + Conta0220 + Conta0300 + Conta0175 + Conta0150 + Conta0190 + Conta0200 + Conta0205 + Conta0206 + Conta0305 + Conta0400 + Conta0450 + Conta0500 + Conta0600 + Conta0990)
            Conta9999 = Conta9999 + ContaC001 + ContaC100 + ContaC105 + ContaC110 + ContaC111 + ContaC112 + ContaC113 + ContaC114 + ContaC115 + ContaC116 + ContaC120 + ContaC130 + ContaC140 + ContaC141 + ContaC160 + ContaC165 + ContaC170 + ContaC171 + ContaC172 + ContaC173 + ContaC174 + ContaC175 + ContaC176 + ContaC177 + ContaC178 + ContaC179 + ContaC190 + ContaC195 + ContaC197 + ContaC300 + ContaC310 + ContaC320 + ContaC321 + ContaC350 + ContaC370 + ContaC390 + ContaC400 + ContaC405 + ContaC410 + ContaC420 + ContaC425 + ContaC460 + ContaC470 + ContaC490 + ContaC495 + ContaC500 + ContaC510 + ContaC590 + ContaC600 + ContaC601 + ContaC610 + ContaC690 + ContaC700 + ContaC790 + ContaC791 + ContaC800 + ContaC850 + ContaC860 + ContaC890 + ContaC990
            ' The D-block counters summed here are the ones the methods below increment, for
            ' example ContaD100 after each successful Registro_D100 call.
            Conta9999 = Conta9999 + ContaD001 + ContaD010 + ContaD100 + ContaD101 + ContaD105 + ContaD111 + ContaD200 + ContaD201 + ContaD205 + ContaD209 + ContaD300 + ContaD309 + ContaD350 + ContaD359 + ContaD500 + ContaD501 + ContaD505 + ContaD509 + ContaD600 + ContaD601 + ContaD605 + ContaD609 + ContaD990
            Conta9999 = Conta9999 + ContaE001 + ContaE100 + ContaE110 + ContaE990
            Conta9999 = Conta9999 + ContaF001 + ContaF010 + ContaF100 + ContaF111 + ContaF120 + ContaF129 + ContaF130 + ContaF139 + ContaF150 + ContaF200 + ContaF205 + ContaF210 + ContaF211 + ContaF500 + ContaF509 + ContaF510 + ContaF519 + ContaF525 + ContaF550 + ContaF559 + ContaF560 + ContaF569 + ContaF600 + ContaF700 + ContaF800 + ContaF990
            Conta9999 = Conta9999 + ContaG001 + ContaG990
            Conta9999 = Conta9999 + ContaH001 + ContaH990
            Conta9999 = Conta9999 + ContaM001 + ContaM100 + ContaM105 + ContaM110 + ContaM200 + ContaM210 + ContaM211 + ContaM220 + ContaM230 + ContaM300 + ContaM350 + ContaM400 + ContaM410 + ContaM500 + ContaM505 + ContaM510 + ContaM600 + ContaM610 + ContaM611 + ContaM620 + ContaM630 + ContaM700 + ContaM800 + ContaM810 + ContaM990
            Conta9999 = Conta9999 + Conta1001 + Conta1010 + Conta1020 + Conta1100 + Conta1101 + Conta1102 + Conta1200 + Conta1210 + Conta1220 + Conta1300 + Conta1500 + Conta1501 + Conta1502 + Conta1600 + Conta1610 + Conta1620 + Conta1700 + Conta1800 + Conta1809 + Conta1900 + Conta1990

            ' Conta9001, Conta9900 and Conta9990 are read as they stand at this moment, so those
            ' records must already be written. Example: Conta0000, Conta0001, Conta0990, Conta9001
            ' and Conta9990 each at 1, Conta9900 at 5 and every other counter at 0 sum to 10.
            Conta9999 = Conta9999 + Conta9001 + Conta9900 + Conta9990

            ' With Option Strict Off the & operator turns the total into text, so the example
            ' above writes |9999|10|.
            Texto = "|9999|" & Conta9999 & "|"
            GravaArquivo(Arquivo, Texto)
        Catch ex As Exception
            ' The exception is reported and not rethrown, so the caller continues as if the call
            ' had returned normally.
            MsgBox("Erro no sistema Função Registro 9001: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    'Registro D001
    Public Function Registro_D001(Optional ByVal Movimento As String = "0") As Boolean Implements SPED_FI.Registro_D001
        Try
            ' The check only warns. The line below is still written with whatever value was
            ' passed. The default of 0 passes the check and produces |D001|0|.
            If (Movimento <> "0") And (Movimento <> "1") Then
                MsgBox("Erro IND. DE MOVIMENTO BLOCO 0000...!!!" & vbCr & vbCr & "Você deverá informar o campo corretamente.", MsgBoxStyle.Critical, "TalroLio")
            End If
            Texto = "|D001|"
            Texto = Texto & Movimento & "|"
            GravaArquivo(Arquivo, Texto)
            ' The counter goes up only after GravaArquivo returns. An exception earlier in the Try
            ' skips it, which keeps the count used by Registro_9999 in step with completed calls.
            ContaD001 = ContaD001 + 1
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro D001: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    'Registro D010
    Public Function Registro_D010(Optional ByVal CNPJ As String = "", Optional ByVal QTD_REG_BLC As String = "") As Boolean Implements SPED_FI.Registro_D010
        Try
            Texto = "|D010|"
            ' Only CNPJ is written after the record code, so an empty CNPJ gives |D010||.
            Texto = Texto & CNPJ & "|"

            GravaArquivo(Arquivo, Texto)
            ContaD010 = ContaD010 + 1
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro D010: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    'Registro D100
    Public Function Registro_D100(Optional ByVal IND_OPER As String = "", Optional ByVal IND_EMIT As String = "", Optional ByVal COD_PART As String = "", Optional ByVal COD_MOD As String = "", Optional ByVal COD_SIT As String = "", Optional ByVal SER As String = "", Optional ByVal SUBSERIE As String = "", Optional ByVal NUM_DOC As String = "", Optional ByVal CHV_CTE As String = "", Optional ByVal DT_DOC As String = "", Optional ByVal DT_A_P As String = "", Optional ByVal TPCTe As String = "", Optional ByVal CHV_CTE_REF As String = "", Optional ByVal VL_DOC As String = "", Optional ByVal VL_DESC As String = "", Optional ByVal IND_FRT As String = "", Optional ByVal VL_SERV As String = "", Optional ByVal VL_BC_ICMS As String = "", Optional ByVal VL_ICMS As String = "", Optional ByVal VL_NT As String = "", Optional ByVal COD_INF As String = "", Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_FI.Registro_D100
        Try
            ' Every field is followed by a pipe, so the line starts and ends with one and an empty
            ' field shows as two adjacent pipes. The 22 values are written in parameter order, and
            ' that order fixes the column layout.
            Texto = "|D100|"
            Texto = Texto & IND_OPER & "|"
            Texto = Texto & IND_EMIT & "|"
            Texto = Texto & COD_PART & "|"
            Texto = Texto & COD_MOD & "|"
            Texto = Texto & COD_SIT & "|"
            Texto = Texto & SER & "|"
            Texto = Texto & SUBSERIE & "|"
            Texto = Texto & NUM_DOC & "|"
            Texto = Texto & CHV_CTE & "|"
            ' DT_DOC is always passed to DataSPED with the ddMMyyyy pattern, even when empty.
            ' DT_A_P is converted only when it has text.
            Texto = Texto & DataSPED(DT_DOC, "ddMMyyyy") & "|"
            ' An empty DT_A_P becomes an empty field. A Nothing argument would throw on .Length
            ' and end in the Catch with no line written.
            If DT_A_P.Length > 0 Then
                Texto = Texto & DataSPED(DT_A_P, "ddMMyyyy") & "|"
            Else
                Texto = Texto & "|"
            End If
            Texto = Texto & TPCTe & "|"
            Texto = Texto & CHV_CTE_REF & "|"
            ' VL_DOC is required. CDbl of an empty string throws InvalidCastException, which
            ' leaves the line unwritten and uncounted. The 0.00 format rounds to two places, so
            ' 1234.567 becomes 1234.57, and both parsing and output use the current culture's
            ' decimal separator.
            Texto = Texto & Format(CDbl(VL_DOC), "0.00") & "|"
            ' Optional amounts share one pattern. Empty input keeps an empty column, and anything
            ' else is parsed and written with two decimals, so the string 0 becomes 0.00 and is
            ' not left blank.
            If VL_DESC.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_DESC), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            Texto = Texto & IND_FRT & "|"
            ' VL_SERV has no empty-check, so like VL_DOC it must hold a number for the line to be
            ' written.
            Texto = Texto & Format(CDbl(VL_SERV), "0.00") & "|"
            If VL_BC_ICMS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_BC_ICMS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If VL_ICMS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_ICMS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If VL_NT.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_NT), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            ' COD_INF and COD_CTA are copied without conversion, so a pipe inside either value
            ' would shift the columns after it.
            Texto = Texto & COD_INF & "|"
            Texto = Texto & COD_CTA & "|"
            GravaArquivo(Arquivo, Texto)
            ContaD100 = ContaD100 + 1
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro D100: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    'Registro D101 
    Public Function Registro_D101(Optional ByVal IND_NAT_FRT As String = "", Optional ByVal VL_ITEM As String = "", Optional ByVal CstPIS As String = "", Optional ByVal NAT_BC_CRED As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_FI.Registro_D101
        Try
            ' Eight values follow the record code. VL_ITEM must be numeric, while the base, rate
            ' and tax amount may be empty.
            Texto = "|D101|"
            Texto = Texto & IND_NAT_FRT & "|"
            Texto = Texto & Format(CDbl(VL_ITEM), "0.00") & "|"
            Texto = Texto & CstPIS & "|"
            Texto = Texto & NAT_BC_CRED & "|"
            If VL_BC_PIS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_BC_PIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If AliquotaPIS.Length > 0 Then
                ' The rate is rounded to two decimals like any amount, so 0.8137 is written as
                ' 0.81.
                Texto = Texto & Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If VL_PIS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_PIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            Texto = Texto & COD_CTA & "|"
            GravaArquivo(Arquivo, Texto)
            ContaD101 = ContaD101 + 1
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro D101: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    'Registro D105 
    Public Function Registro_D105(Optional ByVal IND_NAT_FRT As String = "", Optional ByVal VL_ITEM As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal NAT_BC_CRED As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_FI.Registro_D105
        Try
            ' Same layout and rules as Registro_D101, with the COFINS situation code, base, rate
            ' and amount in the PIS positions.
            Texto = "|D105|"
            Texto = Texto & IND_NAT_FRT & "|"
            Texto = Texto & Format(CDbl(VL_ITEM), "0.00") & "|"
            Texto = Texto & CstCOFINS & "|"
            Texto = Texto & NAT_BC_CRED & "|"
            If VL_BC_COFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_BC_COFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If AliquotaCOFINS.Length > 0 Then
                ' As in D101, a rate with more than two decimals loses the extra digits to
                ' rounding.
                Texto = Texto & Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If VL_COFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_COFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            Texto = Texto & COD_CTA & "|"
            GravaArquivo(Arquivo, Texto)
            ContaD105 = ContaD105 + 1
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro D105: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    'Registro D111
    Public Function Registro_D111(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_FI.Registro_D111
        Try
            ' Both values are written as given, with no conversion, so two empty arguments give
            ' |D111|||.
            Texto = "|D111|"
            Texto = Texto & NUM_PROC & "|"
            Texto = Texto & IND_PROC & "|"
            GravaArquivo(Arquivo, Texto)
            ContaD111 = ContaD111 + 1
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro D111: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    'Registro D200
    Public Function Registro_D200(Optional ByVal COD_MOD As String = "", Optional ByVal COD_SIT As String = "", Optional ByVal SER As String = "", Optional ByVal SUBSERIE As String = "", Optional ByVal NUM_DOC_INI As String = "", Optional ByVal NUM_DOC_FIN As String = "", Optional ByVal CFOP As String = "", Optional ByVal DT_REF As String = "", Optional ByVal VL_DOC As String = "", Optional ByVal VL_DESC As String = "") As Boolean Implements SPED_FI.Registro_D200
        Try
            ' Ten values follow the record code. DT_REF is always passed through DataSPED and
            ' VL_DOC must be numeric, and only VL_DESC may be left empty as an amount.
            Texto = "|D200|"
            Texto = Texto & COD_MOD & "|"
            Texto = Texto & COD_SIT & "|"
            Texto = Texto & SER & "|"
            Texto = Texto & SUBSERIE & "|"
            Texto = Texto & NUM_DOC_INI & "|"
            Texto = Texto & NUM_DOC_FIN & "|"
            Texto = Texto & CFOP & "|"
            ' Unlike the optional dates in D100, DT_REF has no empty-check here.
            Texto = Texto & DataSPED(DT_REF, "ddMMyyyy") & "|"
            Texto = Texto & Format(CDbl(VL_DOC), "0.00") & "|"
            If VL_DESC.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_DESC), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            GravaArquivo(Arquivo, Texto)
            ContaD200 = ContaD200 + 1
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro D200: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    'Registro D201
    Public Function Registro_D201(Optional ByVal CstPIS As String = "", Optional ByVal VL_ITEM As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_FI.Registro_D201
        Try
            ' The situation code comes before VL_ITEM here, whereas D101 starts with the freight
            ' indicator and puts VL_ITEM second.
            Texto = "|D201|"
            Texto = Texto & CstPIS & "|"
            ' An empty or non-numeric VL_ITEM throws at this point, before anything is written.
            Texto = Texto & Format(CDbl(VL_ITEM), "0.00") & "|"
            If VL_BC_PIS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_BC_PIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If AliquotaPIS.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If VL_PIS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_PIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            Texto = Texto & COD_CTA & "|"
            GravaArquivo(Arquivo, Texto)
            ContaD201 = ContaD201 + 1
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro D201: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    'Registro D205
    Public Function Registro_D205(Optional ByVal CstCOFINS As String = "", Optional ByVal VL_ITEM As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_FI.Registro_D205
        Try
            ' Same layout and rules as Registro_D201, with the COFINS situation code, base, rate
            ' and amount in place of the PIS ones.
            Texto = "|D205|"
            Texto = Texto & CstCOFINS & "|"
            Texto = Texto & Format(CDbl(VL_ITEM), "0.00") & "|"
            If VL_BC_COFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_BC_COFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If AliquotaCOFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If VL_COFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_COFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            ' COD_CTA closes the line unconverted, and an empty value still produces the final
            ' empty column.
            Texto = Texto & COD_CTA & "|"
            GravaArquivo(Arquivo, Texto)
            ContaD205 = ContaD205 + 1
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro D205: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    'Registro D209
    Public Function Registro_D209(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_FI.Registro_D209
        Try
            ' Same two-field shape as D111: both values are copied without conversion.
            Texto = "|D209|"
            Texto = Texto & NUM_PROC & "|"
            Texto = Texto & IND_PROC & "|"
            GravaArquivo(Arquivo, Texto)
            ContaD209 = ContaD209 + 1
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro D209: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    'Registro D300
    Public Function Registro_D300(Optional ByVal COD_MOD As String = "", Optional ByVal SER As String = "", Optional ByVal SUBSERIE As String = "", Optional ByVal NUM_DOC_INI As String = "", Optional ByVal NUM_DOC_FIN As String = "", Optional ByVal CFOP As String = "", Optional ByVal DT_REF As String = "", Optional ByVal VL_DOC As String = "", Optional ByVal VL_DESC As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_FI.Registro_D300
        Try
            ' Eighteen values follow the record code: the document range and totals, then the PIS
            ' group, then the COFINS group, all on one line. Unlike D200 there is no COD_SIT
            ' column.
            Texto = "|D300|"
            Texto = Texto & COD_MOD & "|"
            Texto = Texto & SER & "|"
            Texto = Texto & SUBSERIE & "|"
            Texto = Texto & NUM_DOC_INI & "|"
            Texto = Texto & NUM_DOC_FIN & "|"
            Texto = Texto & CFOP & "|"
            ' DT_REF always goes through DataSPED, and VL_DOC on the next line must parse as a
            ' number or the whole line is dropped.
            Texto = Texto & DataSPED(DT_REF, "ddMMyyyy") & "|"
            Texto = Texto & Format(CDbl(VL_DOC), "0.00") & "|"
            If VL_DESC.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_DESC), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            ' The PIS group applies the same empty-or-two-decimals rule to base, rate and amount,
            ' and the CST is copied as given.
            Texto = Texto & CstPIS & "|"
            If VL_BC_PIS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_BC_PIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If AliquotaPIS.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If VL_PIS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_PIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            ' The COFINS group repeats the PIS pattern column for column, so both groups always
            ' occupy four columns each, even when every value is empty.
            Texto = Texto & CstCOFINS & "|"
            If VL_BC_COFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_BC_COFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If AliquotaCOFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If VL_COFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_COFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            Texto = Texto & COD_CTA & "|"
            GravaArquivo(Arquivo, Texto)
            ' ContaD300 feeds the D-block line of the sum in Registro_9999, so it counts only the
            ' lines that reached GravaArquivo.
            ContaD300 = ContaD300 + 1
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro D300: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    'Registro D309
    Public Function Registro_D309(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_FI.Registro_D309
        Try
            ' Same two-field shape as D111 and D209, and ContaD309 is likewise part of the D-block
            ' sum.
            Texto = "|D309|"
            Texto = Texto & NUM_PROC & "|"
            Texto = Texto & IND_PROC & "|"
            GravaArquivo(Arquivo, Texto)
            ContaD309 = ContaD309 + 1
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro D309: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
End Class
