' Each method builds one pipe-delimited record of the M block in the shared Me.Texto field, passes
' it with Me.Arquivo to GravaArquivo, then increments that record's own ContaM counter. The record
' starts with its tag, and every field is followed by a pipe. Amounts arrive as strings and go
' through CDbl and Format to a fixed number of decimals, codes are left-padded with zeros, and
' dates go to DataSPED with a pattern. Me.Texto is reassigned at the start of every call, so a
' record holds only that call's arguments. Any exception skips both the write and the counter,
' shows a MsgBox and returns False, including CDbl on an empty default argument.
Partial Public Class Alsalia_SPED_PC
    Inherits Alsalia_Funcao
    Implements SPED_PC

#Region "Bloco M"

    ''' <summary>
    ''' M230 and M630 build the same field layout. Every amount defaults to an empty string, but
    ''' CDbl("") throws, so a caller must pass all four amounts or the call returns False and
    ''' nothing is written.
    ''' </summary>
    Public Function Registro_M230(Optional ByVal CNPJ As string = "", Optional ByVal VL_VEND As String = "", Optional ByVal VL_NAO_RECEB As String = "", _
            Optional ByVal VL_CONT_DIF As string = "", Optional ByVal VL_CRED_DIF As String = "", Optional ByVal COD_CRED As String = "") As Boolean Implements Sped_PC.Registro_M230
        Try
			'VL_NAO_RECEB
			'VL_CONT_DIF
			'VL_CRED_DIF
        '|M230|CNPJ|VL_VEND|VL_NAO_RECEB|VL_CONT_DIF|VL_CRED_DIF|CODIGO|
        Me.Texto = "|M230|"
        ' Keeps at most the first 14 characters of what LpNumero returns. Because Mid stops at the
        ' end of the string, a shorter result passes through whole.
        Me.Texto += Mid(LpNumero(CNPJ),1,14) & "|"
        ' Format rounds to two decimals, so an input with three decimals loses its last digit, and
        ' a whole number gains two zero decimals.
        Me.Texto += Format(CDbl(VL_VEND), "0.00") & "|"
        Me.Texto += Format(CDbl(VL_NAO_RECEB), "0.00") & "|"
        Me.Texto += Format(CDbl(VL_CONT_DIF), "0.00") & "|"
        Me.Texto += Format(CDbl(VL_CRED_DIF), "0.00") & "|"
        ' PadLeft only widens: "5" becomes "005", an empty code becomes "000", and "1234" stays
        ' four characters.
        Me.Texto += COD_CRED.ToString.PadLeft(3, "0") & "|"
        ' Reached only after every field has formatted. A throw in any earlier line leaves this
        ' record out of the file entirely.
        GravaArquivo(Me.Arquivo, Me.Texto)

            ' Incremented only after GravaArquivo returns, so the counter tracks records handed
            ' on, not calls attempted.
            ContaM230 += 1
            Return True

        Catch ex As Exception
            ' Leaving the Catch without a Return gives the Boolean default False, which is the
            ' caller's only sign of failure. Err carries the number and description of the caught
            ' exception.
            MsgBox("Erro no sistema Função Registro M230: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' COD_CONT and NAT_CRED_DESC are padded to two characters, the three amounts must parse, and
    ''' the two dates go through DataSPED with different patterns.
    ''' </summary>
    Public Function Registro_M300(Optional ByVal COD_CONT As String = "", Optional ByVal VL_CONT_APUR_DIFER As String = "", Optional ByVal NAT_CRED_DESC As String = "", _
            Optional ByVal VL_CRED_DESC_DIFER As String = "", Optional ByVal VL_CONT_DIFER_ANT As String = "", Optional ByVal PER_APUR As String = "", Optional ByVal DT_RECEB As String = "") As Boolean Implements Sped_PC.Registro_M300
        Try
		'COD_CONT
			'VL_CONT_APUR_DIFER
			'NAT_CRED_DESC
			'VL_CRED_DESC_DIFER
			'VL_CONT_DIFER_ANT
			'PER_APUR
			'DT_RECEB
            Me.Texto = "|M300|"
            ' "1" becomes "01", and an empty code becomes "00" instead of failing.
            Me.Texto += COD_CONT.ToString.PadLeft(2, "0") & "|"
            Me.Texto += Format(CDbl(VL_CONT_APUR_DIFER), "0.00") & "|"
            Me.Texto += NAT_CRED_DESC.ToString.PadLeft(2, "0") & "|"
            Me.Texto += Format(CDbl(VL_CRED_DESC_DIFER), "0.00") & "|"
            Me.Texto += Format(CDbl(VL_CONT_DIFER_ANT), "0.00") & "|"
            ' The apportionment period uses only month and year, while DT_RECEB on the next line
            ' keeps the day too.
            Me.Texto += DataSPED(PER_APUR, "MMyyyy") & "|"
            Me.Texto += DataSPED(DT_RECEB, "ddMMyyyy") & "|"
            GravaArquivo(Me.Arquivo, Me.Texto)

            ContaM300 += 1
            Return True

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M300: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' All five values, the rate included, go through CDbl, so none may be empty. Unlike M500 and
    ''' M610, there is no branch for a blank rate.
    ''' </summary>
    Public Function Registro_M350(Optional ByVal VL_TOT_FOL As String = "", Optional ByVal VL_EXC_BC As String = "", Optional ByVal VL_TOT_BC As String = "", Optional ByVal AliquotaPIS_FOL As String = "", Optional VL_TOT_CONT_FOL As String = "") As Boolean Implements Sped_PC.Registro_M350
        Try
        '|M350|VL_TOT_FOLHA|VL_EXC_BC|VL_TOT_BC|AliquotaPIS_FOLHA|VL_TOT_CONT_FOL
        Me.Texto = "|M350|"
        Me.Texto += Format(CDbl(VL_TOT_FOL), "0.00") & "|"
        Me.Texto += Format(CDbl(VL_EXC_BC), "0.00") & "|"
        Me.Texto += Format(CDbl(VL_TOT_BC), "0.00") & "|"
        ' The rate is cut to two decimals like the amounts, so a rate given with four decimals is
        ' rounded here.
        Me.Texto += Format(CDbl(AliquotaPIS_FOL), "0.00") & "|"
        Me.Texto += Format(CDbl(VL_TOT_CONT_FOL), "0.00") & "|"
        GravaArquivo(Me.Arquivo, Me.Texto)

            ContaM350 += 1
            Return True

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M350: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Only VL_TOT_REC is parsed. The other three values are text, so leaving them empty yields
    ''' empty fields rather than an error.
    ''' </summary>
    Public Function Registro_M400(Optional ByVal CstPIS As string = "", Optional ByVal VL_TOT_REC As string = "", Optional ByVal COD_CTA As String = "", _
            Optional ByVal DESC_COMPL As String = "") As Boolean Implements Sped_PC.Registro_M400
        Try
			'COD_CTA
        Me.Texto = "|M400|"
            ' The CST is widened to two characters: "1" becomes "01".
            Me.Texto += CstPIS.ToString.PadLeft(2, "0") & "|"
            Me.Texto += Format(CDbl(VL_TOT_REC), "0.00") & "|"
            ' COD_CTA and DESC_COMPL are copied as given. A pipe inside either would add a field
            ' and shift every later column.
            Me.Texto += COD_CTA & "|"
            Me.Texto += DESC_COMPL & "|"
        GravaArquivo(Me.Arquivo, Me.Texto)

            ContaM400 += 1
            Return True

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M400: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Mirrors M400, except the first field is written without padding.
    ''' </summary>
    Public Function Registro_M410(Optional ByVal NAT_REC As string = "", Optional ByVal VL_REC As String = "", Optional ByVal COD_CTA As String = "", _
            Optional ByVal DESC_COMPL As String = "") As Boolean Implements Sped_PC.Registro_M410
        Try
			'COD_CTA
            '|M410|NAT_REC|VL_REC|@
            Me.Texto = "|M410|"
            ' NAT_REC is written unpadded, unlike the CST in M400, so the caller must supply it at
            ' full width.
            Me.Texto += NAT_REC & "|"
            Me.Texto += Format(CDbl(VL_REC), "0.00") & "|"
            Me.Texto += COD_CTA & "|"
            Me.Texto += DESC_COMPL & "|"
            GravaArquivo(Me.Arquivo, Me.Texto)

            ContaM410 += 1
            Return True

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M410: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' COD_CRED, IND_CRED_ORI and IND_DESC_CRED are copied as text. Every other written value must
    ''' parse, except the rate, which may be left blank.
    ''' </summary>
    Public Function Registro_M500(Optional ByVal COD_CRED As String = "", Optional ByVal IND_CRED_ORI As String = "", Optional ByVal VL_BC_COFINS As String = "", _
            Optional ByVal AliquotaCOFINS As String = "", Optional ByVal DESC_COMPL As String = "", Optional ByVal QUANT_BC_COFINS As String = "", _
            Optional ByVal AliquotaCOFINS_QUANT As String = "", Optional ByVal VL_CRED As String = "", Optional ByVal VL_AJUS_ACRES As String = "", _
            Optional ByVal VL_AJUS_REDUC As String = "", Optional ByVal VL_CRED_DIFER As String = "", Optional ByVal VL_CRED_DISP As String = "", _
            Optional ByVal IND_DESC_CRED As String = "", Optional ByVal VL_CRED_DESC As String = "", Optional ByVal SLD_CRED As String = "") As Boolean Implements Sped_PC.Registro_M500
        Try
            Me.Texto = "|M500|"
            Me.Texto += COD_CRED & "|"
            Me.Texto += IND_CRED_ORI & "|"
            Me.Texto += Format(CDbl(VL_BC_COFINS), "0.00") & "|"
			' An empty AliquotaCOFINS still produces an empty field, giving "||" between the base
			' and the quantity, so the column count stays fixed. Any non-empty rate must parse.
			If AliquotaCOFINS.Length <> 0 Then
				Me.Texto += Format(CDbl(AliquotaCOFINS), "0.00") & "|"
			Else
				Me.Texto += "|"
			End If
            ' The quantity base uses three decimals and the per-quantity rate uses four: 10 prints
            ' with three zero decimals, and 0.5 prints with four decimal places.
            Me.Texto += Format(CDbl(QUANT_BC_COFINS), "0.000") & "|"
            Me.Texto += Format(CDbl(AliquotaCOFINS_QUANT), "0.0000") & "|"
            Me.Texto += Format(CDbl(VL_CRED), "0.00") & "|"
            Me.Texto += Format(CDbl(VL_AJUS_ACRES), "0.00") & "|"
            Me.Texto += Format(CDbl(VL_AJUS_REDUC), "0.00") & "|"
            Me.Texto += Format(CDbl(VL_CRED_DIFER), "0.00") & "|"
            Me.Texto += Format(CDbl(VL_CRED_DISP), "0.00") & "|"
            ' The indicator is inserted raw between the available credit and the discounted
            ' credit.
            Me.Texto += IND_DESC_CRED & "|"
            Me.Texto += Format(CDbl(VL_CRED_DESC), "0.00") & "|"
            Me.Texto += Format(CDbl(SLD_CRED), "0.00") & "|"
            GravaArquivo(Me.Arquivo, Me.Texto)

            ContaM500 += 1
            Return True

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M500: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Both codes are padded to two characters, and the two quantity fields use three decimals,
    ''' unlike the two used by the amounts.
    ''' </summary>
    Public Function Registro_M505(Optional ByVal NAT_BC_CRED As String = "", Optional ByVal CstCOFINS As string = "", Optional ByVal VL_BC_COFINS_TOT As String = "", _
            Optional ByVal VL_BC_COFINS_CUM As String = "", Optional ByVal VL_BC_COFINS_NC As String = "", Optional ByVal VL_BC_COFINS As String = "", _
            Optional ByVal QUANT_BC_COFINS_TOT As String = "", Optional ByVal QUANT_BC_COFINS As String = "", Optional ByVal DESC_CRED As String = "") As Boolean Implements Sped_PC.Registro_M505
        Try
      		'NAT_BC_CRED
            Me.Texto = "|M505|"
            ' "3" becomes "03". An empty nature code becomes "00" rather than raising an error.
            Me.Texto += NAT_BC_CRED.ToString.PadLeft(2, "0") & "|"
                Me.Texto += CstCOFINS.ToString.PadLeft(2, "0") & "|"
            Me.Texto += Format(CDbl(VL_BC_COFINS_TOT), "0.00") & "|"
            Me.Texto += Format(CDbl(VL_BC_COFINS_CUM), "0.00") & "|"
            Me.Texto += Format(CDbl(VL_BC_COFINS_NC), "0.00") & "|"
            Me.Texto += Format(CDbl(VL_BC_COFINS), "0.00") & "|"
            Me.Texto += Format(CDbl(QUANT_BC_COFINS_TOT), "0.000") & "|"
            Me.Texto += Format(CDbl(QUANT_BC_COFINS), "0.000") & "|"
            ' DESC_CRED closes the record as given, so a pipe inside it would add a column.
            Me.Texto += DESC_CRED & "|"
            GravaArquivo(Me.Arquivo, Me.Texto)

            ContaM505 += 1
            Return True

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M505: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' M510 and M620 write the same layout. Only VL_AJ is parsed, so an empty or non-numeric amount
    ''' alone makes the call fail.
    ''' </summary>
    Public Function Registro_M510(Optional ByVal IND_AJ As String = "", Optional ByVal VL_AJ As String = "", Optional ByVal COD_AJ As string = "", Optional ByVal NUM_DOC As String = "", _
            Optional ByVal DESCR_AJ As String = "", Optional ByVal DT_REF As string = "") As Boolean Implements Sped_PC.Registro_M510
        Try
      		'DT_REF (ddmmaaaa)
            Me.Texto = "|M510|"
            Me.Texto += IND_AJ  & "|"
            Me.Texto += Format(CDbl(VL_AJ), "0.00") & "|"
			' The adjustment code is widened to two characters, so "3" becomes "03".
			Me.Texto += COD_AJ.ToString.PadLeft(2,"0") & "|"
            Me.Texto += NUM_DOC & "|"
            Me.Texto += DESCR_AJ & "|"
            Me.Texto += DataSPED(DT_REF, "ddMMyyyy") & "|"
            GravaArquivo(Me.Arquivo, Me.Texto)

            ContaM510 += 1
            Return True

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M510: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' All twelve values are amounts written in parameter order, and each one must parse because
    ''' none has a blank branch.
    ''' </summary>
    Public Function Registro_M600(Optional ByVal VL_TOT_CONT_NC_PER As String = "", Optional ByVal VL_TOT_CRED_DESC As String = "", Optional ByVal VL_TOT_CRED_DESC_ANT As String = "", _
            Optional ByVal VL_TOT_CONT_NC_DEV As String = "", Optional ByVal VL_RET_NC As String = "", Optional ByVal VL_OUT_DED_NC As String = "", _
            Optional ByVal VL_CONT_NC_REC As String = "", Optional ByVal VL_TOT_CONT_CUM_PER As String = "", Optional ByVal VL_RET_CUM As String = "", _
            Optional ByVal VL_OUT_DED_CUM As String = "", Optional ByVal VL_CONT_CUM_REC As String = "", Optional ByVal VL_TOT_CONT_REC As String = "") As Boolean Implements Sped_PC.Registro_M600
        Try
            '|M600|VL_TOT_CONT_NC_PER|VL_TOT_CRED_DESC|VL_TOT_CRED_DESC_ANT|VL_TOT_CONT_NC_DEV|VL_RET_NC|VL_OUT_DED_NC|VL_CONT_NC_REC|VL_TOT_CONT_CUM_PER|
			'VL_RET_CUM|VL_OUT_DED_CUM|VL_CONT_CUM_REC|VL_TOT_CONT_REC|
			Me.Texto = "|M600|"
			' No totals are computed here. Each amount is written exactly as received, so
			' agreement between the per-period, deducted and payable fields rests with the caller.
			Me.Texto += Format(CDbl(VL_TOT_CONT_NC_PER), "0.00") & "|"
			Me.Texto += Format(CDbl(VL_TOT_CRED_DESC), "0.00") & "|"
			Me.Texto += Format(CDbl(VL_TOT_CRED_DESC_ANT), "0.00") & "|"
			Me.Texto += Format(CDbl(VL_TOT_CONT_NC_DEV), "0.00") & "|"
			Me.Texto += Format(CDbl(VL_RET_NC), "0.00") & "|"
			Me.Texto += Format(CDbl(VL_OUT_DED_NC), "0.00") & "|"
			Me.Texto += Format(CDbl(VL_CONT_NC_REC), "0.00") & "|"
			Me.Texto += Format(CDbl(VL_TOT_CONT_CUM_PER), "0.00") & "|"
			Me.Texto += Format(CDbl(VL_RET_CUM), "0.00") & "|"
			Me.Texto += Format(CDbl(VL_OUT_DED_CUM), "0.00") & "|"
			Me.Texto += Format(CDbl(VL_CONT_CUM_REC), "0.00") & "|"
			Me.Texto += Format(CDbl(VL_TOT_CONT_REC), "0.00") & "|"
            GravaArquivo(Me.Arquivo, Me.Texto)

            ContaM600 += 1
            Return True

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M600: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' COD_CONT is padded to two characters, and the rate follows the same blank-field rule as
    ''' M500. Every other value must parse.
    ''' </summary>
    Public Function Registro_M610(Optional ByVal COD_CONT As string = "", Optional ByVal VL_REC_BRT As string = "", Optional ByVal VL_BC_CONT As String = "", _
            Optional ByVal AliquotaCOFINS As String = "", Optional ByVal QUANT_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS_QUANT As String = "", _
            Optional ByVal VL_CONT_APUR As String = "", Optional ByVal VL_AJUS_ACRES As String = "", Optional ByVal VL_AJUS_REDUC As String = "", _
            Optional ByVal VL_CONT_DIFER As String = "", Optional ByVal VL_CONT_DIFER_ANT As String = "", Optional ByVal VL_CONT_PER As String = "") As Boolean Implements Sped_PC.Registro_M610
        Try
			'VL_REC_BRT
			'VL_AJUS_ACRES
			'VL_AJUS_REDUC
			'VL_CONT_DIFER
			'VL_CONT_DIFER_ANT
			'VL_CONT_PER
            Me.Texto = "|M610|"
            Me.Texto += COD_CONT.ToString.PadLeft(2, "0") & "|"
            Me.Texto += Format(CDbl(VL_REC_BRT), "0.00") & "|"
            Me.Texto += Format(CDbl(VL_BC_CONT), "0.00") & "|"
			' As in M500, an empty rate becomes an empty field, keeping the quantity and later
			' fields in their positions.
			If AliquotaCOFINS.Length <> 0 Then
            	Me.Texto += Format(CDbl(AliquotaCOFINS), "0.00") & "|"
			Else
				Me.Texto += "|"
			End If
			Me.Texto += Format(CDbl(QUANT_BC_COFINS), "0.000") & "|"
			' The per-quantity rate keeps four decimals, while the quantity above keeps three.
			Me.Texto += Format(CDbl(AliquotaCOFINS_QUANT), "0.0000") & "|"
			Me.Texto += Format(CDbl(VL_CONT_APUR), "0.00") & "|"
			Me.Texto += Format(CDbl(VL_AJUS_ACRES), "0.00") & "|"
			Me.Texto += Format(CDbl(VL_AJUS_REDUC), "0.00") & "|"
			Me.Texto += Format(CDbl(VL_CONT_DIFER), "0.00") & "|"
			Me.Texto += Format(CDbl(VL_CONT_DIFER_ANT), "0.00") & "|"
			Me.Texto += Format(CDbl(VL_CONT_PER), "0.00") & "|"
            GravaArquivo(Me.Arquivo, Me.Texto)

            ContaM610 += 1
            Return True

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M610: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' The cooperative type is padded to two characters, and all four amounts must parse.
    ''' </summary>
    Public Function Registro_M611(Optional ByVal IND_TIP_COOP As string = "", Optional ByVal VL_BC_CONT_ANT_EXC_COOP As String = "", Optional ByVal VL_EXC_COOP_GER As String = "", _
            Optional ByVal VL_EXC_ESP_COOP As String = "", Optional ByVal VL_BC_CONT As String = "") As Boolean Implements Sped_PC.Registro_M611
        Try
            '|M611|TIPO|CTB_ACUM_ANT_EXC_COOP|CTB_EXC_COOP|CTB_AC_AT_EXC_COOP|BASE_PROX_MES|
            Me.Texto = "|M611|"
            ' "1" becomes "01", and an empty type becomes "00".
            Me.Texto += IND_TIP_COOP.ToString.PadLeft(2,"0") & "|"
            Me.Texto += Format(CDbl(VL_BC_CONT_ANT_EXC_COOP), "0.00") & "|"
            Me.Texto += Format(CDbl(VL_EXC_COOP_GER), "0.00") & "|"
            Me.Texto += Format(CDbl(VL_EXC_ESP_COOP), "0.00") & "|"
            Me.Texto += Format(CDbl(VL_BC_CONT), "0.00") & "|"
            GravaArquivo(Me.Arquivo, Me.Texto)

            ContaM611 += 1
            Return True

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M611: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Same layout and rules as M510; only the register tag differs.
    ''' </summary>
    Public Function Registro_M620(Optional ByVal IND_AJ As String = "", Optional ByVal VL_AJ As String = "", Optional ByVal COD_AJ As string = "", Optional ByVal NUM_DOC As String = "", _
            Optional ByVal DESCR_AJ As String = "", Optional ByVal DT_REF As string = "") As Boolean Implements Sped_PC.Registro_M620
        Try
      		'DT_REF (ddmmaaaa)
            Me.Texto = "|M620|"
                Me.Texto += IND_AJ  & "|"
            Me.Texto += Format(CDbl(VL_AJ), "0.00") & "|"
			' "7" becomes "07". A code that is already two or more characters long is left
			' unchanged.
			Me.Texto += COD_AJ.ToString.PadLeft(2,"0") & "|"
			Me.Texto += NUM_DOC & "|"
			Me.Texto += DESCR_AJ & "|"
			Me.Texto += DataSPED(DT_REF, "ddMMyyyy") & "|"
            GravaArquivo(Me.Arquivo, Me.Texto)

            ContaM620 += 1
            Return True

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M620: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Same layout as M230, with VL_VENDA supplying the sales amount and the code padded to three
    ''' characters.
    ''' </summary>
    Public Function Registro_M630(Optional ByVal CNPJ As string = "", Optional ByVal VL_VENDA As String = "", Optional ByVal VL_NAO_RECEB As String = "", _
            Optional ByVal VL_CONT_DIF As String = "", Optional ByVal VL_CRED_DIF As string = "", Optional ByVal COD_CRED As String = "") As Boolean Implements Sped_PC.Registro_M630
        Try
			'VL_NAO_RECEB
			'VL_CONT_DIF
			'VL_CRED_DIF
       	 '|M630|CNPJ|VL_VEND|VL_NAO_RECEB|VL_CONT_DIF|VL_CRED_DIF|CODIGO|
        Me.Texto = "|M630|"
        ' LpNumero's result is truncated to 14 characters, as in M230.
        Me.Texto += Mid(LpNumero(CNPJ),1,14) & "|"
        Me.Texto += Format(CDbl(VL_VENDA), "0.00") & "|"
        Me.Texto += Format(CDbl(VL_NAO_RECEB), "0.00") & "|"
        Me.Texto += Format(CDbl(VL_CONT_DIF), "0.00") & "|"
        Me.Texto += Format(CDbl(VL_CRED_DIF), "0.00") & "|"
        ' "12" becomes "012", and an empty code becomes "000".
        Me.Texto += COD_CRED.ToString.PadLeft(3, "0") & "|"
        GravaArquivo(Me.Arquivo, Me.Texto)

            ' Counts only records that reached GravaArquivo without an exception.
            ContaM630 += 1
            Return True

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M630: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

End Class
